' Maps rows of the USR_MELSALIN_PROJECT_WORK table to a typed collection class and a typed item
' class built on the CALNENIX business-object base classes. The collection resolves its concrete
' list and item types through App, describes every column in a schema, and loads rows through a
' filter on the two key columns, ProjectId and Work. Each item stores and reads its values through
' the base Getter and Setter, keyed by property name. Those names must match the Name values in
' the schema and the filter names used by Fill, or a property will not line up with its column.
Option Strict Off
Option Explicit On

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMelsalinProjectWorks
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectWorks

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
        ' Only an empty name is replaced, so a non-empty name set earlier, for example through the
        ' (Name, ParentObject) constructor, is kept.
        If (Me.Name.Length = 0) Then Me.Name = "UserDefinedMelsalinProjectWorks"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
        ' Interfaces are turned into concrete types through App rather than named directly.
        ' InitializeSchema uses _ListInterface.FullName as the schema name, so it relies on this
        ' field already being set.
        Me._ListInterface = GetType(IUserDefinedMelsalinProjectWorks)
        Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
        Me._ItemInterface = GetType(IUserDefinedMelsalinProjectWork)
        Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
    End Sub

    ''' <summary>
    ''' Shadows the base indexer to return the typed interface. An index out of range gives Nothing
    ''' instead of an error: with 3 items, both -1 and 3 return Nothing.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectWork Implements IUserDefinedMelsalinProjectWorks.Item
        Get
            If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
                Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectWork)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal Work As String) Implements IUserDefinedMelsalinProjectWorks.Fill
        ' Filter conditions are cleared first so that ones left from an earlier Fill are not
        ' combined with the new pair.
        Me.Filter.Reset()
        Me.Filter.Add("ProjectId", ProjectId)
        Me.Filter.Add("Work", Work)
        ' The parameterless base Fill then loads using the filter built above, which holds key
        ' positions 1 and 2 from the schema.
        Me.Fill()
    End Sub

    ''' <summary>
    ''' The returned index is Count - 1 after adding, which is the last position: with 4 items
    ''' before the call, the new item is reported at index 4.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectWork) As Integer Implements IUserDefinedMelsalinProjectWorks.Add
        MyBase.Add(CType(Item, Core.IBusinessObject))
        Return Me.Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedMelsalinProjectWork Implements IUserDefinedMelsalinProjectWorks.AddNew
        ' CreateNew builds and stamps the item, Add appends it and returns its index, and the
        ' typed indexer reads it back.
        Return Me.Item(Me.Add(Me.CreateNew))
    End Function

    Public Function CreateNew() As IUserDefinedMelsalinProjectWork Implements IUserDefinedMelsalinProjectWorks.CreateNew
        Dim objItem As IUserDefinedMelsalinProjectWork = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectWork)
        ' AddedOn is stamped here with the current time for each new item. The schema default for
        ' AddedOn is Date.Now taken once, when the schema is built.
        objItem.AddedOn = Date.Now
        Return objItem
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectWork) Implements IUserDefinedMelsalinProjectWorks.Remove
        MyBase.Remove(CType(Item, Core.IBusinessObject))
    End Sub

    ''' <summary>
    ''' Builds the single schema for this collection. KeyPosition 1 and 2 make ProjectId and Work
    ''' the composite key, and 0 marks a column outside the key.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim objPropertyInfo As Core.PropertyInfo
        Dim objSchema As Core.ISchema = New Core.Schema
        objSchema.Name = Me._ListInterface.FullName
        objSchema.ItemCaption = "MELSALIN Project Work Type"
        objSchema.TableName = "USR_MELSALIN_PROJECT_WORK"
        objSchema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
        objPropertyInfo = New Core.LongValuePropertyInfo
        With CType(objPropertyInfo, Core.LongValuePropertyInfo)
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(Long)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            ' Limits the value to the range 0 to 999,999,999,999, which is twelve nines.
            .MaxValue = 999999999999
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.CodePropertyInfo
        With CType(objPropertyInfo, Core.CodePropertyInfo)
            .Name = "Work"
            .ColumnName = "WORK"
            .Type = GetType(Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Work"
            .Description = "Work"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            ' These code parameters give the Work property its Subsystem and Type values, USR and
            ' PROJECT_WORK_TYPE.
            .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
            .Parameters.Add(New Core.CodeParameter("Type", "PROJECT_WORK_TYPE", False))
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.StringValuePropertyInfo
        With CType(objPropertyInfo, Core.StringValuePropertyInfo)
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            ' Operator names in ADDOPER are limited to 20 characters; MODOPER below uses the same
            ' limit.
            .MaxLength = 20
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.DateValuePropertyInfo
        With CType(objPropertyInfo, Core.DateValuePropertyInfo)
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            ' This default is evaluated once when InitializeSchema runs, so it records that moment
            ' and not the time each row is created.
            .DefaultValue = Date.Now
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.StringValuePropertyInfo
        With CType(objPropertyInfo, Core.StringValuePropertyInfo)
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' ChangedBy and ChangedOn are optional, unlike AddedBy and AddedOn, and ChangedOn has
            ' no default value.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 20
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.DateValuePropertyInfo
        With CType(objPropertyInfo, Core.DateValuePropertyInfo)
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        End With
        objSchema.Add(objPropertyInfo)

        objPropertyInfo = New Core.LongValuePropertyInfo
        With CType(objPropertyInfo, Core.LongValuePropertyInfo)
            ' ConcurrencyId is required, defaults to 0, and has the same range as ProjectId.
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        objSchema.Add(objPropertyInfo)

        Me.Schemas.Add(objSchema)
    End Sub

    ''' <summary>
    ''' Shared, so it works without an instance. It finds the concrete item type and prefers that
    ''' type's own public static PropertyDescriptors. If there is none, it falls back to the
    ''' descriptors reported by TypeDescriptor.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim TypeForInterface As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectWork))

        ' FlattenHierarchy also lets a public static PropertyDescriptors declared on a base class
        ' of the item type be found.
        Dim pi As Reflection.MethodInfo = TypeForInterface.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
        If pi Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(TypeForInterface)
        Else
            ' Invoked with a Nothing target because the method is static and takes no arguments.
            Return CType(pi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class

''' <summary>
''' Each property reads and writes through Getter and Setter, using the same property name as its
''' schema entry. With Option Strict Off, CType of a Nothing value gives 0 for Long and
''' Date.MinValue for Date.
''' </summary>
<Serializable()> _
Public Class UserDefinedMelsalinProjectWork
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedMelsalinProjectWork

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        ' With no row passed, the item is built for the container without any existing data.
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectWork.ProjectId
        Get
            Return CType(Me.Getter("ProjectId"), Long)
        End Get
        Set(ByVal Value As Long)
            Me.Setter("ProjectId", Value)
        End Set
    End Property

    ''' <summary>
    ''' Work holds the code object itself. WorkString below exposes only its code text.
    ''' </summary>
    Public Overridable Property Work() As Core.ICode Implements IUserDefinedMelsalinProjectWork.Work
        Get
            Return CType(Me.Getter("Work"), Core.ICode)
        End Get
        Set(ByVal Value As Core.ICode)
            Me.Setter("Work", Value)
        End Set
    End Property

    Public Overridable Property WorkString() As String Implements IUserDefinedMelsalinProjectWork.WorkString
        Get
            ' Reads the stored value directly rather than through the Work property, and returns
            ' an empty string when no code is set.
            Dim Value As Core.ICode = CType(Me.Getter("Work"), Core.ICode)
            If Value Is Nothing Then
                Return String.Empty
            Else
                Return Value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Looks the string up in the list returned by the current Work code's List and
            ' converts the entry to a code object. It then assigns through the Work property so
            ' that the value goes through its Setter.
            Me.Work = Work.List().Item(Value).ToCodeObject
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectWork.AddedBy
        Get
            Return CType(Me.Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Me.Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectWork.AddedOn
        Get
            Return CType(Me.Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Me.Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectWork.ChangedBy
        Get
            Return CType(Me.Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Me.Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectWork.ChangedOn
        Get
            Return CType(Me.Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Me.Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' ConcurrencyId is stored like any other schema value. Nothing in this class changes it on its
    ''' own.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectWork.ConcurrencyId
        Get
            Return CType(Me.Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Me.Setter("ConcurrencyId", Value)
        End Set
    End Property

End Class
End Namespace

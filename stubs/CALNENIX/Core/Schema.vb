' Stand-in: the platform's schema and property-info types (CALNENIX.API.Core). A schema names the
' database table of a collection and describes its properties (column, key position, validation).
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core

    Public Enum DatabaseObjectTypeEnum
        Undefined = 0
        None
        [Default]
        Table
        DatabaseTable
        BaseTable
        Base
        View
        DbView
        TableView
        RelationalView
        ViewType
        StoredProcedure
        Collection
        ListInterface
        GroupBy
        Page
        Regular
        UDOT
        AutoAssign
        Unknown
    End Enum

    Public Interface IPropertyInfo
        Property Name As String
        Property ColumnName As String
        Property Type As Type
        Property PropertyType As PropertyTypeEnum
        Property Caption As String
        Property Description As String
        Property IsValueType As Boolean
        Property IsRequired As Boolean
        Property Unicode As Boolean
        Property KeyPosition As Integer
        Property AccessModifier As AccessModifiers
        Property MaxLength As Integer
        Property DefaultValue As Object
        Property MinValue As Object
        Property MaxValue As Object
        Property IsAutoNumbered As Boolean
    End Interface

    <Serializable()>
    Public Class PropertyInfo
        Implements IPropertyInfo
        Public Property Name As String Implements IPropertyInfo.Name
        Public Property ColumnName As String Implements IPropertyInfo.ColumnName
        Public Property Type As Type Implements IPropertyInfo.Type
        Public Property PropertyType As PropertyTypeEnum Implements IPropertyInfo.PropertyType
        Public Property Caption As String Implements IPropertyInfo.Caption
        Public Property Description As String Implements IPropertyInfo.Description
        Public Property IsValueType As Boolean Implements IPropertyInfo.IsValueType
        Public Property IsRequired As Boolean Implements IPropertyInfo.IsRequired
        Public Property Unicode As Boolean Implements IPropertyInfo.Unicode
        Public Property KeyPosition As Integer Implements IPropertyInfo.KeyPosition
        Public Property AccessModifier As AccessModifiers Implements IPropertyInfo.AccessModifier
        Public Property MaxLength As Integer Implements IPropertyInfo.MaxLength
        Public Property DefaultValue As Object Implements IPropertyInfo.DefaultValue
        Public Property MinValue As Object Implements IPropertyInfo.MinValue
        Public Property MaxValue As Object Implements IPropertyInfo.MaxValue
        Public Property IsAutoNumbered As Boolean Implements IPropertyInfo.IsAutoNumbered
        Public Property AttributeName As String
        ''' <summary>Set by BusinessObject.SetterCheck: the value given differs from the stored one.</summary>
        Public Property StateChange As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Function AsText(ByVal value As Object) As String
            Return Convert.ToString(value)
        End Function

        Public Function Clone() As PropertyInfo
            Return CType(MemberwiseClone(), PropertyInfo)
        End Function
    End Class

    Public Interface IValuePropertyInfo
        Inherits IPropertyInfo
    End Interface

    Public Interface IStringValuePropertyInfo
        Inherits IValuePropertyInfo
    End Interface

    Public Interface IDateValuePropertyInfo
        Inherits IValuePropertyInfo
    End Interface

    Public Interface ILongValuePropertyInfo
        Inherits IValuePropertyInfo
    End Interface

    Public Interface ICodePropertyInfo
        Inherits IValuePropertyInfo
        ReadOnly Property Parameters As List(Of CodeParameter)
    End Interface

    Public Interface ICodeParameter
        Property Name As String
        Property Value As String
        Property IsColumn As Boolean
    End Interface

    <Serializable()> Public Class ValuePropertyInfo
        Inherits PropertyInfo
        Implements IValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    <Serializable()> Public Class StringValuePropertyInfo
        Inherits ValuePropertyInfo
        Implements IStringValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal columnName As String, ByVal propertyType As PropertyTypeEnum, ByVal isValueType As Boolean)
            MyBase.New(name)
            Me.Caption = caption : Me.ColumnName = columnName : Me.PropertyType = propertyType : Me.IsValueType = isValueType
        End Sub
    End Class

    <Serializable()> Public Class DateValuePropertyInfo
        Inherits ValuePropertyInfo
        Implements IDateValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    <Serializable()> Public Class LongValuePropertyInfo
        Inherits ValuePropertyInfo
        Implements ILongValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    <Serializable()> Public Class IntegerValuePropertyInfo
        Inherits ValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal columnName As String, ByVal propertyType As PropertyTypeEnum, ByVal isValueType As Boolean)
            MyBase.New(name)
            Me.Caption = caption : Me.ColumnName = columnName : Me.PropertyType = propertyType : Me.IsValueType = isValueType
        End Sub
    End Class

    <Serializable()> Public Class DecimalValuePropertyInfo
        Inherits ValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    <Serializable()> Public Class BooleanValuePropertyInfo
        Inherits ValuePropertyInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal columnName As String, ByVal propertyType As PropertyTypeEnum, ByVal isValueType As Boolean)
            MyBase.New(name)
            Me.Caption = caption : Me.ColumnName = columnName : Me.PropertyType = propertyType : Me.IsValueType = isValueType
        End Sub
    End Class

    ''' <summary>A code property: its valid codes come from the code table, chosen by Parameters.</summary>
    <Serializable()> Public Class CodePropertyInfo
        Inherits ValuePropertyInfo
        Implements ICodePropertyInfo
        Public ReadOnly Property Parameters As New List(Of CodeParameter) Implements ICodePropertyInfo.Parameters
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    ''' <summary>Subsystem / Type / Code of a code list; IsColumn: Value names a column of the same row.</summary>
    <Serializable()> Public Class CodeParameter
        Implements ICodeParameter
        Public Property Name As String Implements ICodeParameter.Name
        Public Property Value As String Implements ICodeParameter.Value
        Public Property IsColumn As Boolean Implements ICodeParameter.IsColumn
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.New(name, value, False)
        End Sub
        Public Sub New(ByVal name As String, ByVal value As String, ByVal isColumn As Boolean)
            Me.Name = name : Me.Value = value : Me.IsColumn = isColumn
        End Sub
    End Class

    ''' <summary>A child list reached from its parent item through the relationship's pairs.</summary>
    <Serializable()> Public Class ListPropertyInfo
        Inherits ValuePropertyInfo
        Public ReadOnly Property Relationship As New Relationship
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
        Public Sub New(ByVal name As String, ByVal caption As String, ByVal type As Type, ByVal targetCollectionInterface As Type, ByVal minOccurs As Integer, ByVal maxOccurs As Integer,
                       ByVal relationshipType As RelationshipTypeEnum, ByVal propertyType As PropertyTypeEnum, ByVal isValueType As Boolean, ByVal source As String, ByVal target As String, ByVal isKey As Boolean)
            MyBase.New(name)
            Me.Caption = caption : Me.Type = type : Me.PropertyType = propertyType : Me.IsValueType = isValueType
            Relationship.TargetCollectionInterface = targetCollectionInterface
            Relationship.MinOccurs = minOccurs : Relationship.MaxOccurs = maxOccurs : Relationship.RelationshipType = relationshipType
            Relationship.Add(New RelationshipPair(source, target, isKey, ValuePropogationFlags.Query))
        End Sub
    End Class

    <Serializable()> Public Class Relationship
        Public Property TargetCollectionInterface As Type
        Public Property TargetClassInterface As Type
        Public Property MinOccurs As Integer
        Public Property MaxOccurs As Integer
        Public Property RelationshipType As RelationshipTypeEnum
        Public Property AttributeName As String
        Public ReadOnly Property Pairs As New List(Of RelationshipPair)
        Public Sub Add(ByVal pair As RelationshipPair)
            Pairs.Add(pair)
        End Sub
    End Class

    ''' <summary>Source: the parent's property; Target: the child's property that must equal it.</summary>
    <Serializable()> Public Class RelationshipPair
        Public Property Source As String
        Public Property Target As String
        Public Property IsKey As Boolean
        Public Property Flags As ValuePropogationFlags
        Public Sub New(ByVal source As String, ByVal target As String)
            Me.Source = source : Me.Target = target
        End Sub
        Public Sub New(ByVal source As String, ByVal target As String, ByVal isKey As Boolean, ByVal flags As ValuePropogationFlags)
            Me.Source = source : Me.Target = target : Me.IsKey = isKey : Me.Flags = flags
        End Sub
    End Class

    Public Interface IPropertyInfoList
        Inherits IEnumerable(Of IPropertyInfo)
        Sub Add(ByVal info As IPropertyInfo)
        Default ReadOnly Property Item(ByVal name As String) As IPropertyInfo
        ReadOnly Property Count As Integer
    End Interface

    <Serializable()> Public Class PropertyInfoList
        Implements IPropertyInfoList
        Private ReadOnly _list As New List(Of IPropertyInfo)

        ''' <summary>A later property of the same name takes the earlier one's place.</summary>
        Public Sub Add(ByVal info As IPropertyInfo) Implements IPropertyInfoList.Add
            Dim i As Integer = _list.FindIndex(Function(p) String.Equals(p.Name, info.Name, StringComparison.OrdinalIgnoreCase))
            If i >= 0 Then _list(i) = info Else _list.Add(info)
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As IPropertyInfo Implements IPropertyInfoList.Item
            Get
                Return _list.Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements IPropertyInfoList.Count
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of IPropertyInfo) Implements IEnumerable(Of IPropertyInfo).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Interface ISchema
        Property Name As String
        Property ItemCaption As String
        Property TableName As String
        Property DatabaseObjectType As DatabaseObjectTypeEnum
        ReadOnly Property PropertyInfoList As IPropertyInfoList
        ReadOnly Property PropertyInfos As IPropertyInfoList
        ReadOnly Property Properties As IPropertyInfoList
        Sub Add(ByVal info As IPropertyInfo)
    End Interface

    ''' <summary>The schema is also its property-info list: those members pass through to the properties it holds.</summary>
    <Serializable()> Partial Public Class Schema
        Implements ISchema, IPropertyInfoList
        Public Property Name As String = "" Implements ISchema.Name
        Public Property ItemCaption As String = "" Implements ISchema.ItemCaption
        Public Property TableName As String = "" Implements ISchema.TableName
        Public Property DatabaseObjectType As DatabaseObjectTypeEnum Implements ISchema.DatabaseObjectType
        Public ReadOnly Property PropertyInfoList As IPropertyInfoList = New PropertyInfoList() Implements ISchema.PropertyInfoList

        Public ReadOnly Property PropertyInfos As IPropertyInfoList Implements ISchema.PropertyInfos
            Get
                Return PropertyInfoList
            End Get
        End Property

        Public ReadOnly Property Properties As IPropertyInfoList Implements ISchema.Properties
            Get
                Return PropertyInfoList
            End Get
        End Property

        Public Sub Add(ByVal info As IPropertyInfo) Implements ISchema.Add, IPropertyInfoList.Add
            PropertyInfoList.Add(info)
        End Sub

        Private ReadOnly Property ListItem(ByVal name As String) As IPropertyInfo Implements IPropertyInfoList.Item
            Get
                Return PropertyInfoList(name)
            End Get
        End Property

        Private ReadOnly Property ListCount As Integer Implements IPropertyInfoList.Count
            Get
                Return PropertyInfoList.Count
            End Get
        End Property

        Private Function GetEnumerator() As IEnumerator(Of IPropertyInfo) Implements IEnumerable(Of IPropertyInfo).GetEnumerator
            Return PropertyInfoList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return PropertyInfoList.GetEnumerator()
        End Function
    End Class

    Public Interface ISchemaList
        Sub Add(ByVal schema As ISchema)
        Default ReadOnly Property Item(ByVal index As Integer) As ISchema
        ReadOnly Property Count As Integer
    End Interface

    <Serializable()> Public Class SchemaList
        Inherits List(Of ISchema)
        Implements ISchemaList

        Private Sub AddSchema(ByVal schema As ISchema) Implements ISchemaList.Add
            Add(schema)
        End Sub

        Private ReadOnly Property ItemAt(ByVal index As Integer) As ISchema Implements ISchemaList.Item
            Get
                Return Me(index)
            End Get
        End Property

        Private ReadOnly Property CountOf As Integer Implements ISchemaList.Count
            Get
                Return Count
            End Get
        End Property
    End Class

End Namespace

' Stand-in: the platform's business object (CALNENIX.API.Core). An item reads and writes one row of
' its collection's table in the stand-in database; a property's column is the schema property info's
' ColumnName when the schema has that property, else the property name itself.
Imports System.Data
Imports System.Runtime.Serialization

Namespace CALNENIX.API.Core

    Public Interface IBusinessObject
        ReadOnly Property Container As IBusinessObjectCollection
        Function Getter(ByVal name As String) As Object
        Sub Setter(ByVal name As String, ByVal value As Object)
    End Interface

    <Serializable()>
    Partial Public Class BusinessObject
        Implements IBusinessObject

        Private _container As BusinessObjectCollection
        Private _row As DataRow
        Private _schema As ISchema
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _lists As New Dictionary(Of String, IBusinessObjectCollection)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            Me.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            _container = TryCast(Container, BusinessObjectCollection)
            _row = Row
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            _schema = Schema
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        End Sub

        Public ReadOnly Property Container As IBusinessObjectCollection Implements IBusinessObject.Container
            Get
                Return _container
            End Get
        End Property

        Public ReadOnly Property Schema As ISchema
            Get
                If _schema Is Nothing AndAlso _container IsNot Nothing Then Return _container.Schema
                Return _schema
            End Get
        End Property

        ''' <summary>The database row behind this item (Nothing for an item made without a collection).</summary>
        Public Property Row As DataRow
            Get
                Return _row
            End Get
            Friend Set(value As DataRow)
                _row = value
            End Set
        End Property

        Public Function PropertyInfo(ByVal name As String) As IPropertyInfo
            Dim s As ISchema = Schema
            If s Is Nothing Then Return Nothing
            Return s.PropertyInfoList(name)
        End Function

        Public Function ColumnFor(ByVal name As String) As String
            Dim p As IPropertyInfo = PropertyInfo(name)
            If p IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.ColumnName) Then Return p.ColumnName
            Return name
        End Function

        ''' <summary>The stored value of a column (Nothing for a null or missing column).</summary>
        Public Function ColumnValue(ByVal column As String) As Object
            If _row Is Nothing Then
                Dim v As Object = Nothing
                _values.TryGetValue(column, v)
                Return v
            End If
            If Not _row.Table.Columns.Contains(column) Then Return Nothing
            Dim o As Object = If(_row.RowState = DataRowState.Deleted, _row(column, DataRowVersion.Original), _row(column))
            Return If(o Is DBNull.Value, Nothing, o)
        End Function

        Public Overridable Function Getter(ByVal name As String) As Object Implements IBusinessObject.Getter
            Dim p As IPropertyInfo = PropertyInfo(name)
            If TypeOf p Is ListPropertyInfo Then Return ChildList(CType(p, ListPropertyInfo))
            Dim v As Object = ColumnValue(ColumnFor(name))
            If TypeOf p Is CodePropertyInfo OrElse (p IsNot Nothing AndAlso p.Type IsNot Nothing AndAlso GetType(ICode).IsAssignableFrom(p.Type)) Then
                Dim info As CodePropertyInfo = TryCast(p, CodePropertyInfo)
                If info Is Nothing Then info = New CodePropertyInfo(name)
                Dim list As CodeList = CodeList.ForProperty(Me, info)
                If list.IsSubcodeList Then Return New AppSubcode(list, Convert.ToString(v))
                Return New AppCode(list, Convert.ToString(v))
            End If
            ' A value-type property reads its type's value: the type's default when the column is empty.
            If p IsNot Nothing AndAlso p.Type IsNot Nothing AndAlso p.Type.IsValueType AndAlso Not p.Type.IsEnum Then
                If v Is Nothing Then Return Activator.CreateInstance(p.Type)
                If v.GetType() IsNot p.Type AndAlso TypeOf v Is IConvertible Then Return Convert.ChangeType(v, p.Type, Globalization.CultureInfo.InvariantCulture)
            End If
            Return v
        End Function

        Public Function Getter(Of T)(ByVal name As String) As T
            Dim v As Object = Getter(name)
            If v Is Nothing Then Return Nothing
            Return CType(v, T)
        End Function

        Public Function GetterLazy(ByVal name As String) As Object
            Return Getter(name)
        End Function

        Public Function GetValue(Of T)(ByVal name As String) As T
            Return Getter(Of T)(name)
        End Function

        Public Function GetPropertyValue(ByVal name As String) As Object
            Return Getter(name)
        End Function

        Public Function GetString(ByVal name As String) As String
            Return If(Convert.ToString(Getter(name)), "")
        End Function

        Public Function GetInt64(ByVal name As String) As Long
            Return Convert.ToInt64(Getter(name))
        End Function

        Public Function GetDate(ByVal name As String) As Date
            Return Convert.ToDateTime(Getter(name))
        End Function

        Public Function GetCode(ByVal name As String) As ICode
            Return TryCast(Getter(name), ICode)
        End Function

        Public Overridable Sub Setter(ByVal name As String, ByVal value As Object) Implements IBusinessObject.Setter
            Dim column As String = ColumnFor(name)
            If TypeOf value Is ICode Then value = CType(value, ICode).Code
            If _row Is Nothing Then
                _values(column) = value
                Return
            End If
            Dim table As DataTable = _row.Table
            If Not table.Columns.Contains(column) Then table.Columns.Add(column, ColumnType(PropertyInfo(name)))
            Dim type As Type = table.Columns(column).DataType
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso type IsNot GetType(String)) Then
                _row(column) = DBNull.Value
            Else
                _row(column) = Convert.ChangeType(value, type, Globalization.CultureInfo.InvariantCulture)
            End If
        End Sub

        Public Sub Setter(ByVal info As IPropertyInfo, ByVal value As Object)
            Setter(info.Name, value)
        End Sub

        Public Sub SetValue(ByVal name As String, ByVal value As Object)
            Setter(name, value)
        End Sub

        ''' <summary>The property info of name, its StateChange telling whether value differs from the stored one.</summary>
        Public Function SetterCheck(ByVal name As String, ByVal value As Object) As PropertyInfo
            Dim p As PropertyInfo = TryCast(PropertyInfo(name), PropertyInfo)
            If p Is Nothing Then p = New PropertyInfo(name)
            Dim current As Object = ColumnValue(ColumnFor(name))
            p.StateChange = Not Object.Equals(Convert.ToString(current), Convert.ToString(If(TypeOf value Is ICode, CType(value, ICode).Code, value)))
            Return p
        End Function

        Friend Shared Function ColumnType(ByVal p As IPropertyInfo) As Type
            If p Is Nothing OrElse p.Type Is Nothing OrElse Not p.Type.IsValueType AndAlso p.Type IsNot GetType(String) Then Return GetType(String)
            Return p.Type
        End Function

        ''' <summary>A child list: the target collection filled with the rows whose target properties
        ''' equal this item's source properties.</summary>
        Private Function ChildList(ByVal p As ListPropertyInfo) As IBusinessObjectCollection
            Dim list As IBusinessObjectCollection = Nothing
            If _lists.TryGetValue(p.Name, list) Then Return list
            Dim target As Type = If(p.Relationship.TargetCollectionInterface, p.Type)
            Dim t As Type = If(target.IsInterface, [Global].App.GetAPITypeForInterface(target), target)
            Dim c As BusinessObjectCollection = CType(Activator.CreateInstance(t, New Object() {p.Name, Me}), BusinessObjectCollection)
            c.Filter.Reset()
            For Each pair As RelationshipPair In p.Relationship.Pairs
                c.Filter.Add(pair.Target, Convert.ToString(Getter(pair.Source)))
            Next
            c.Fill()
            _lists(p.Name) = c
            Return c
        End Function

        Friend Sub ApplyDefaults()
            Dim s As ISchema = Schema
            If s Is Nothing Then Return
            For Each p As IPropertyInfo In s.PropertyInfoList
                If p.DefaultValue IsNot Nothing AndAlso Not TypeOf p Is ListPropertyInfo Then Setter(p.Name, p.DefaultValue)
            Next
        End Sub

    End Class

End Namespace

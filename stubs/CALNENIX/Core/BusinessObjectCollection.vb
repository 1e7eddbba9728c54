' Stand-in: the platform's business object collection (CALNENIX.API.Core). Its table is
' Schema.TableName (default: the class name); Fill selects the rows whose columns equal the filter
' values; Save checks the schema's rules on new and changed rows and writes the database file back.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core.Validation
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core

    Public Interface IBusinessObjectCollection
        Inherits IEnumerable
        ReadOnly Property Count As Integer
        ReadOnly Property Filter As Filter
        Sub Fill()
        Function Save() As Boolean
        ReadOnly Property ValidationIssues As IssuesCollection
    End Interface

    <Serializable()>
    Partial Public Class BusinessObjectCollection
        Implements IBusinessObjectCollection

        Protected _ListInterface As Type
        Protected _ListType As Type
        Protected _ItemInterface As Type
        Protected _ItemType As Type

        Private ReadOnly _items As New List(Of IBusinessObject)
        Private ReadOnly _filter As New Filter
        Private ReadOnly _schemas As New SchemaList
        Private ReadOnly _issues As New IssuesCollection

        Public Property Name As String = ""
        Public Property CALNENIXNamespace As NamespaceEnum
        Public Property OrganizationId As String
        Public Property OrganizationUnitId As String
        Public Property ParentObject As IBusinessObject

        Public Sub New()
            Initialize()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            OrganizationId = OrgId
            OrganizationUnitId = OrgUnitId
            Initialize()
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            Me.Name = If(Name, "")
            Me.ParentObject = ParentObject
            Initialize()
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Initialize()
        End Sub

        Private Sub Initialize()
            InitializeClass()
            InitializeSchema()
        End Sub

        Protected Overridable Sub InitializeClass()
            If Name.Length = 0 Then Name = Me.GetType().Name
        End Sub

        Protected Overridable Sub InitializeSchema()
            Schemas.Add(New Schema With {.Name = Me.GetType().FullName})
        End Sub

        Public ReadOnly Property Schemas As SchemaList
            Get
                Return _schemas
            End Get
        End Property

        Public ReadOnly Property Schema As ISchema
            Get
                Return If(_schemas.Count > 0, _schemas(0), Nothing)
            End Get
        End Property

        ''' <summary>Schema.TableName, else the name of the generated class this one derives from, else its own name.</summary>
        Public ReadOnly Property TableName As String
            Get
                If Schema IsNot Nothing AndAlso Not String.IsNullOrEmpty(Schema.TableName) Then Return Schema.TableName
                Dim t As Type = Me.GetType()
                Do While t IsNot Nothing AndAlso Not (t.Namespace & ".").StartsWith("CALNENIX.API.Generated.")
                    t = t.BaseType
                Loop
                Return If(t Is Nothing, Me.GetType().Name, t.Name)
            End Get
        End Property

        Public ReadOnly Property Filter As Filter Implements IBusinessObjectCollection.Filter
            Get
                Return _filter
            End Get
        End Property

        Public ReadOnly Property Items As List(Of IBusinessObject)
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements IBusinessObjectCollection.Count
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As IBusinessObject
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property ValidationIssues As IssuesCollection Implements IBusinessObjectCollection.ValidationIssues
            Get
                Return _issues
            End Get
        End Property

        ''' <summary>The class of the items: _ItemType, else the one registered for _ItemInterface, else the
        ''' class registered for the generated item class named like this generated collection.</summary>
        Public ReadOnly Property ItemType As Type
            Get
                If _ItemType Is Nothing AndAlso _ItemInterface IsNot Nothing Then _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
                If _ItemType Is Nothing Then _ItemType = [Global].App.GetItemTypeForCollection(Me.GetType())
                Return _ItemType
            End Get
        End Property

        Private Function Table(ByVal create As Boolean) As DataTable
            Dim t As DataTable = StandIn.Database.Data.Tables(TableName)
            If t Is Nothing AndAlso create Then
                t = StandIn.Database.Data.Tables.Add(TableName)
                If Schema IsNot Nothing Then
                    For Each p As IPropertyInfo In Schema.PropertyInfoList
                        If Not TypeOf p Is ListPropertyInfo Then t.Columns.Add(If(String.IsNullOrEmpty(p.ColumnName), p.Name, p.ColumnName), BusinessObject.ColumnType(p))
                    Next
                End If
            End If
            Return t
        End Function

        Private Function ColumnFor(ByVal name As String) As String
            Dim p As IPropertyInfo = If(Schema Is Nothing, Nothing, Schema.PropertyInfoList(name))
            If p IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.ColumnName) Then Return p.ColumnName
            Dim t As DataTable = Table(False)
            If t Is Nothing OrElse t.Columns.Contains(name) OrElse Not name.Contains("_") Then Return name
            ' a database column name (ORDER_NO) names the property's column (OrderNumber)
            Dim bare As String = String.Join("", name.Split("_"c).Select(Function(s) If(String.Equals(s, "NO", StringComparison.OrdinalIgnoreCase), "Number", s)))
            Return If(t.Columns.Contains(bare), t.Columns(bare).ColumnName, name)
        End Function

        Private Function NewItem(ByVal row As DataRow) As BusinessObject
            Return CType(Activator.CreateInstance(ItemType, New Object() {Me, row}), BusinessObject)
        End Function

        ''' <summary>Loads the rows of the table whose columns equal every filter value and that meet its SQL conditions.</summary>
        Public Overridable Sub Fill() Implements IBusinessObjectCollection.Fill
            _items.Clear()
            Dim t As DataTable = Table(False)
            If t Is Nothing Then Return
            Dim sqlRows As HashSet(Of DataRow) = StandIn.RequestAnswer.SqlRows(t, _filter.SqlConditions)
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted OrElse (sqlRows IsNot Nothing AndAlso Not sqlRows.Contains(r)) Then Continue For
                Dim ok As Boolean = True
                For Each f As FilterItem In _filter.Items
                    If Not Matches(r, ColumnFor(f.Name), f.Value) Then ok = False : Exit For
                Next
                If ok Then _items.Add(NewItem(r))
            Next
        End Sub

        Private Shared Function Matches(ByVal r As DataRow, ByVal column As String, ByVal value As Object) As Boolean
            If TypeOf value Is String() Then Return CType(value, String()).Any(Function(one) Matches(r, column, one))
            If Not r.Table.Columns.Contains(column) Then Return False
            Dim v As Object = r(column)
            If v Is DBNull.Value Then Return value Is Nothing OrElse Convert.ToString(value) = ""
            If TypeOf v Is Date AndAlso TypeOf value Is String Then
                Dim d As Date
                Return Date.TryParse(CStr(value), d) AndAlso d = CDate(v)
            End If
            If TypeOf v Is String Then Return String.Equals(CStr(v), Convert.ToString(value), StringComparison.OrdinalIgnoreCase)
            If TypeOf v Is Boolean AndAlso (Convert.ToString(value) = "Y" OrElse Convert.ToString(value) = "N") Then Return CBool(v) = (Convert.ToString(value) = "Y")
            Return String.Equals(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
        End Function

        ''' <summary>A new item (not yet in the list): a new row of the table, the schema's defaults and the
        ''' parent's key values set.</summary>
        Public Function BaseCreateNew() As IBusinessObject
            Dim item As BusinessObject = NewItem(Table(True).NewRow())
            item.ApplyDefaults()
            If ParentObject IsNot Nothing Then
                For Each f As FilterItem In _filter.Items
                    item.Setter(f.Name, f.Value)
                Next
            End If
            Return item
        End Function

        Public Function Add(ByVal item As IBusinessObject) As Integer
            Dim bo As BusinessObject = TryCast(item, BusinessObject)
            If bo IsNot Nothing AndAlso bo.Row IsNot Nothing AndAlso bo.Row.RowState = DataRowState.Detached Then bo.Row.Table.Rows.Add(bo.Row)
            _items.Add(item)
            Return _items.Count - 1
        End Function

        ''' <summary>Takes the item out of the list; its row is deleted on Save.</summary>
        Public Sub Remove(ByVal item As IBusinessObject)
            _items.Remove(item)
            Dim bo As BusinessObject = TryCast(item, BusinessObject)
            If bo IsNot Nothing AndAlso bo.Row IsNot Nothing AndAlso bo.Row.RowState <> DataRowState.Detached Then bo.Row.Delete()
        End Sub

        ''' <summary>Checks the rules of every new or changed item; writes the database only when none is broken.</summary>
        Public Overridable Function Save() As Boolean Implements IBusinessObjectCollection.Save
            _issues.Clear()
            For Each item As IBusinessObject In _items
                Dim bo As BusinessObject = TryCast(item, BusinessObject)
                If bo Is Nothing OrElse bo.Row Is Nothing Then Continue For
                If bo.Row.RowState = DataRowState.Added Then Number(bo)
                If bo.Row.RowState = DataRowState.Added OrElse bo.Row.RowState = DataRowState.Modified Then Validator.Check(bo, _issues)
            Next
            If _issues.ErrorCount > 0 Then Return False
            StandIn.Database.Save(StandIn.ObjectSupport.RowsOf(Me))
            Dim t As DataTable = Table(False)
            If t IsNot Nothing Then t.Select("", "", DataViewRowState.Deleted).ToList().ForEach(Sub(r) r.AcceptChanges())
            Return True
        End Function

        ''' <summary>Gives a new row's empty auto-numbered columns the next number of their column.</summary>
        Private Sub Number(ByVal item As BusinessObject)
            If Schema Is Nothing Then Return
            For Each p As IPropertyInfo In Schema.PropertyInfoList
                If Not p.IsAutoNumbered Then Continue For
                Dim column As String = item.ColumnFor(p.Name)
                Dim v As Object = item.ColumnValue(column)
                If v IsNot Nothing AndAlso Convert.ToString(v) <> "0" AndAlso Convert.ToString(v) <> "" Then Continue For
                Dim max As Decimal = 0
                For Each r As DataRow In item.Row.Table.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso r.Table.Columns.Contains(column) AndAlso Not r.IsNull(column) Then max = Math.Max(max, Convert.ToDecimal(r(column)))
                Next
                item.Setter(p.Name, max + 1)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

    End Class

    ''' <summary>Property name / value pairs a Fill selects on.</summary>
    <Serializable()> Public Class Filter
        Public ReadOnly Property Items As New List(Of FilterItem)
        Public Sub Reset()
            Items.Clear()
        End Sub
        Public Sub Add(ByVal name As String, ByVal value As Object)
            Items.Add(New FilterItem With {.Name = name, .Value = value})
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    <Serializable()> Public Class FilterItem
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace

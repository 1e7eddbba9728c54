' Stand-in: the plain work behind the members that the data services call on the business objects
' (Generated/*.vb implement the interfaces with these). Items read and write their row through
' Getter/Setter; a child list is the target collection filled with the rows whose key columns equal the
' parent's; keys are the primary key of the table in the stand-in database file.
Imports System.Data
Imports System.Runtime.CompilerServices
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.Validation

Namespace CALNENIX.StandIn

    Friend Module ObjectSupport

        ''' <summary>State an item keeps beside its row: child lists, related items, its own issues, flags.</summary>
        Private NotInheritable Class ItemState
            Public ReadOnly Related As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Extra As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Issues As New IssuesCollection
        End Class

        Private ReadOnly _state As New ConditionalWeakTable(Of Object, ItemState)

        Private Function State(ByVal o As Object) As ItemState
            Return _state.GetValue(o, Function(k) New ItemState)
        End Function

        ''' <summary>The rows a collection's save reaches: its items' rows and those of their child lists and related items.</summary>
        Public Function RowsOf(ByVal c As BusinessObjectCollection, Optional ByVal rows As HashSet(Of DataRow) = Nothing) As HashSet(Of DataRow)
            If rows Is Nothing Then rows = New HashSet(Of DataRow)
            For Each bo As BusinessObject In c.Items.OfType(Of BusinessObject)()
                If bo.Row Is Nothing OrElse Not rows.Add(bo.Row) Then Continue For
                Dim st As ItemState = Nothing
                If Not _state.TryGetValue(bo, st) Then Continue For
                For Each child As BusinessObjectCollection In st.Related.Values.OfType(Of BusinessObjectCollection)()
                    RowsOf(child, rows)
                Next
                For Each one As BusinessObject In st.Related.Values.OfType(Of BusinessObject)()
                    If one.Row IsNot Nothing Then rows.Add(one.Row)
                Next
            Next
            Return rows
        End Function

        ' ---------------------------------------------------------------- values

        ''' <summary>The property's value as T: Nothing (and DBNull) give T's default, "" for a string; a code gives its code.
        ''' A "...CodeString" property reads the column of its "...Code" property.</summary>
        Public Function Value(Of T)(ByVal bo As BusinessObject, ByVal name As String) As T
            If Not IsColumn(bo, ColumnName(bo, name)) Then Return Extra(Of T)(bo, name)
            Dim v As T = ConvertTo(Of T)(bo.Getter(ColumnName(bo, name)))
            If v Is Nothing AndAlso GetType(T) Is GetType(String) Then Return CType(CObj(""), T)
            Return v
        End Function

        ''' <summary>Whether a property is stored in the item's row: its table (as the database file defines
        ''' it) has the column, or the table has no columns yet and takes new ones.</summary>
        Private Function IsColumn(ByVal bo As BusinessObject, ByVal column As String) As Boolean
            If bo.Row Is Nothing Then Return True
            Dim t As DataTable = bo.Row.Table
            Return t.Columns.Count = 0 OrElse t.Columns.Contains(column) OrElse bo.PropertyInfo(column) IsNot Nothing
        End Function

        Public Function ConvertTo(Of T)(ByVal v As Object) As T
            If TypeOf v Is ICode Then v = CType(v, ICode).Code
            If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
            If TypeOf v Is T Then Return CType(v, T)
            Dim target As Type = If(Nullable.GetUnderlyingType(GetType(T)), GetType(T))
            If TypeOf v Is String AndAlso CStr(v) = "" AndAlso target IsNot GetType(String) Then Return Nothing
            If target.IsEnum Then Return CType([Enum].Parse(target, System.Convert.ToString(v)), T)
            If target Is GetType(Object) Then Return CType(v, T)
            Return CType(System.Convert.ChangeType(v, target, Globalization.CultureInfo.InvariantCulture), T)
        End Function

        Public Function ColumnName(ByVal name As String) As String
            If name.EndsWith("CodeString", StringComparison.Ordinal) Then Return name.Substring(0, name.Length - 6)
            Return name
        End Function

        ''' <summary>As ColumnName; the text accessor "XString" of a code X reads column X where the table has X but not XString.</summary>
        Public Function ColumnName(ByVal bo As BusinessObject, ByVal name As String) As String
            Dim c As String = ColumnName(name)
            Dim t As DataTable = If(bo.Row Is Nothing, Nothing, bo.Row.Table)
            If t IsNot Nothing AndAlso c.EndsWith("String", StringComparison.Ordinal) AndAlso Not t.Columns.Contains(c) AndAlso t.Columns.Contains(c.Substring(0, c.Length - 6)) Then Return c.Substring(0, c.Length - 6)
            Return c
        End Function

        ''' <summary>Writes the property's column; a property the table has no column for is kept with the item.</summary>
        Public Sub SetValue(ByVal bo As BusinessObject, ByVal name As String, ByVal value As Object, ByVal ParamArray rest As Object())
            If IsColumn(bo, ColumnName(bo, name)) Then bo.Setter(ColumnName(bo, name), value) Else SetExtra(bo, name, value)
        End Sub

        ''' <summary>The key of a parameterized property's value: its name and arguments.</summary>
        Public Function Key(ByVal name As String, ByVal ParamArray args As Object()) As String
            Return name & "(" & String.Join(",", args.Select(Function(a) System.Convert.ToString(a))) & ")"
        End Function

        Public Function Extra(Of T)(ByVal o As Object, ByVal key As String) As T
            Dim v As Object = Nothing
            If State(o).Extra.TryGetValue(key, v) Then Return ConvertTo(Of T)(v)
            Return Nothing
        End Function

        ''' <summary>A list the item holds (made on first use).</summary>
        Public Function Held(Of T As New)(ByVal o As Object, ByVal key As String) As T
            Dim v As Object = Nothing
            If Not State(o).Extra.TryGetValue(key, v) OrElse v Is Nothing Then
                v = New T
                State(o).Extra(key) = v
            End If
            Return CType(v, T)
        End Function

        Public Sub SetExtra(ByVal o As Object, ByVal key As String, ByVal value As Object)
            State(o).Extra(key) = value
        End Sub

        ''' <summary>The code of a code property: the schema's code object when there is one, else a code
        ''' bound to the column, chosen from the APP_CODE rows whose TYPE is the property name.</summary>
        Public Function Code(ByVal bo As BusinessObject, ByVal name As String) As ICode
            Dim v As Object = bo.Getter(name)
            If TypeOf v Is ICode Then Return CType(v, ICode)
            Return New BoundCode(bo, name)
        End Function

        <Serializable()> Private NotInheritable Class BoundCode
            Implements ICode
            Private ReadOnly _bo As BusinessObject, _name As String
            Private _list As CodeList
            Public Sub New(ByVal bo As BusinessObject, ByVal name As String)
                _bo = bo : _name = name
            End Sub
            Public Property Code As String Implements ICode.Code
                Get
                    Return If(System.Convert.ToString(_bo.Getter(_name)), "")
                End Get
                Set(value As String)
                    _bo.Setter(_name, value)
                End Set
            End Property
            Public ReadOnly Property Description As String Implements ICode.Description
                Get
                    Dim m As ICodeListMember = List(Code)
                    Return If(m Is Nothing, "", m.Description)
                End Get
            End Property
            Public ReadOnly Property List As ICodeList Implements ICode.List
                Get
                    If _list Is Nothing Then _list = New CodeList(Nothing, _name, Nothing, False)
                    Return _list
                End Get
            End Property
            Public Property ValidateCode As Boolean = True Implements ICode.ValidateCode
            Public Overrides Function ToString() As String
                Return Code
            End Function
        End Class

        ''' <summary>The codes a code-list property holds: its column's comma-separated codes, each with the
        ''' description of the ApplicationCodes row whose Type is the column name.</summary>
        Public Function CodeEntries(ByVal bo As BusinessObject, ByVal column As String) As List(Of CodeEntry)
            Dim list As New List(Of CodeEntry)
            Dim codes As String = Convert.ToString(bo.ColumnValue(column))
            If String.IsNullOrEmpty(codes) Then Return list
            Dim c As IBusinessObjectCollection = [Global].App.GetCollection(Nothing, Nothing, GetType(API.ApplicationInfo.IApplicationCodes))
            If c IsNot Nothing Then
                c.Filter.Add("Type", column)
                c.Fill()
            End If
            For Each code As String In codes.Split(","c).Select(Function(x) x.Trim()).Where(Function(x) x <> "")
                Dim row As IBusinessObject = If(c Is Nothing, Nothing, FindObject(CType(c, BusinessObjectCollection), "Code", code))
                list.Add(New CodeEntry With {.Code = code, .Description = If(row Is Nothing, "", Convert.ToString(row.Getter("Description")))})
            Next
            Return list
        End Function

        Public Function Issues(ByVal o As Object) As IssuesCollection
            Dim c As BusinessObjectCollection = TryCast(o, BusinessObjectCollection)
            If c IsNot Nothing Then Return c.ValidationIssues
            Return State(o).Issues
        End Function

        Public Function SchemaOf(ByVal o As Object) As ISchema
            If TypeOf o Is BusinessObjectCollection Then Return CType(o, BusinessObjectCollection).Schema
            Return CType(o, BusinessObject).Schema
        End Function

        Public Function FilterOf(ByVal o As Object) As Filter
            If TypeOf o Is BusinessObjectCollection Then Return CType(o, BusinessObjectCollection).Filter
            Dim c As IBusinessObjectCollection = CType(o, BusinessObject).Container
            Return If(c Is Nothing, New Filter, c.Filter)
        End Function

        ''' <summary>The state set on the item, else its row's: New, Dirty (changed), PendingDelete or Unchanged.</summary>
        Public Function ObjectState(ByVal bo As BusinessObject) As Enumerations.BusinessObjectState
            Dim v As Object = Nothing
            If State(bo).Extra.TryGetValue("ObjectState", v) Then Return CType(v, Enumerations.BusinessObjectState)
            If IsNew(bo) Then Return Enumerations.BusinessObjectState.[New]
            If bo.Row.RowState = DataRowState.Deleted Then Return Enumerations.BusinessObjectState.PendingDelete
            Return If(bo.Row.RowState = DataRowState.Modified, Enumerations.BusinessObjectState.Dirty, Enumerations.BusinessObjectState.Unchanged)
        End Function

        Public Function IsNew(ByVal bo As BusinessObject) As Boolean
            Return bo.Row Is Nothing OrElse bo.Row.RowState = DataRowState.Added OrElse bo.Row.RowState = DataRowState.Detached
        End Function

        ''' <summary>Whether the list holds new, changed or removed rows not saved yet.</summary>
        Public Function IsDirty(ByVal c As BusinessObjectCollection) As Boolean
            If c.Items.OfType(Of BusinessObject)().Any(Function(b) b.Row Is Nothing OrElse b.Row.RowState <> DataRowState.Unchanged) Then Return True
            Dim t As DataTable = Database.Data.Tables(c.TableName)
            Return t IsNot Nothing AndAlso t.Select("", "", DataViewRowState.Deleted).Length > 0
        End Function

        ' ---------------------------------------------------------------- keys, child lists, related items

        ''' <summary>The key columns of a table: its primary key in the database file, else its first column.</summary>
        Public Function KeyColumns(ByVal tableName As String) As String()
            Dim t As DataTable = Database.Data.Tables(tableName)
            If t Is Nothing Then Return New String() {}
            If t.PrimaryKey.Length = 0 AndAlso t.Columns.Count > 0 Then Return New String() {t.Columns(0).ColumnName}
            Return t.PrimaryKey.Select(Function(c) c.ColumnName).ToArray()
        End Function

        Private Function TableOf(ByVal bo As BusinessObject) As String
            If bo.Row IsNot Nothing Then Return bo.Row.Table.TableName
            Dim c As BusinessObjectCollection = TryCast(bo.Container, BusinessObjectCollection)
            Return If(c Is Nothing, "", c.TableName)
        End Function

        ''' <summary>A child list of an item: the collection registered for the interface, filled with the rows
        ''' whose columns equal the item's key columns.</summary>
        Public Function Children(ByVal owner As Object, ByVal name As String, ByVal collectionInterface As Type) As IBusinessObjectCollection
            Dim st As ItemState = State(owner)
            Dim bo As BusinessObject = TryCast(owner, BusinessObject)
            Dim o As Object = Nothing
            If st.Related.TryGetValue(name, o) AndAlso o IsNot Nothing Then Return CType(o, IBusinessObjectCollection)
            Dim t As Type = [Global].App.GetAPITypeForInterface(collectionInterface)
            If t Is Nothing Then Return Nothing
            Dim c As BusinessObjectCollection = CType(t.GetConstructor(New Type() {GetType(String), GetType(IBusinessObject)}).Invoke(New Object() {name, bo}), BusinessObjectCollection)
            If bo Is Nothing Then st.Related(name) = c : Return c
            For Each k As String In KeyColumns(TableOf(bo))
                c.Filter.Add(k, bo.ColumnValue(k))
            Next
            If c.Filter.Count > 0 Then c.Fill()
            st.Related(name) = c
            Return c
        End Function

        ''' <summary>The child list of this name: the item's interface property of that name gives its
        ''' collection interface (or, for an item property, the collection of that item's class; without
        ''' such a property, the collection class named like the item's class and the name).</summary>
        Public Function ChildrenByName(ByVal bo As BusinessObject, ByVal name As String) As IBusinessObjectCollection
            Dim st As ItemState = State(bo)
            Dim o As Object = Nothing
            If st.Related.TryGetValue("Children:" & name, o) Then Return CType(o, IBusinessObjectCollection)
            Dim p As Reflection.PropertyInfo = bo.GetType().GetInterfaces().Select(Function(i) i.GetProperty(name)).FirstOrDefault(Function(x) x IsNot Nothing)
            Dim c As IBusinessObjectCollection = Nothing
            If p IsNot Nothing AndAlso GetType(IBusinessObjectCollection).IsAssignableFrom(p.PropertyType) Then
                c = Children(bo, name, p.PropertyType)
            ElseIf p IsNot Nothing Then
                Dim bc As BusinessObjectCollection = CollectionFor(p.PropertyType, bo)
                If bc IsNot Nothing Then
                    bc.ParentObject = bo
                    For Each k As String In KeyColumns(TableOf(bo))
                        bc.Filter.Add(k, bo.ColumnValue(k))
                    Next
                    If bc.Filter.Count > 0 Then bc.Fill()
                End If
                c = bc
            ElseIf p Is Nothing Then
                ' a list the interfaces do not name: the collection class named like the item's class and the list
                Dim g As Type = bo.GetType()
                Do While g IsNot Nothing AndAlso Not (g.Namespace & ".").StartsWith("CALNENIX.API.Generated.")
                    g = g.BaseType
                Loop
                Dim ct As Type = If(g Is Nothing, Nothing, [Global].App.GetAPITypeForClass(g.Namespace & "." & g.Name & name))
                If ct IsNot Nothing Then
                    Dim bc As BusinessObjectCollection = CType(ct.GetConstructor(New Type() {GetType(String), GetType(IBusinessObject)}).Invoke(New Object() {name, bo}), BusinessObjectCollection)
                    For Each k As String In KeyColumns(TableOf(bo))
                        bc.Filter.Add(k, bo.ColumnValue(k))
                    Next
                    If bc.Filter.Count > 0 Then bc.Fill()
                    c = bc
                End If
            End If
            st.Related("Children:" & name) = c
            Return c
        End Function

        ''' <summary>A related item: the row of the interface's table whose key columns equal this item's
        ''' columns of the same name (or named with the property's prefix, e.g. BillMasterCustomerId for
        ''' BillToCustomer); Nothing when there is none.</summary>
        Public Function Related(ByVal owner As Object, ByVal name As String, ByVal itemInterface As Type) As IBusinessObject
            Dim st As ItemState = State(owner)
            Dim o As Object = Nothing
            If st.Related.TryGetValue(name, o) Then Return CType(o, IBusinessObject)
            Dim found As IBusinessObject = Nothing
            Dim bo As BusinessObject = TryCast(owner, BusinessObject)
            If bo Is Nothing Then Return Nothing
            Dim c As BusinessObjectCollection = CollectionFor(itemInterface, bo)
            If c IsNot Nothing Then
                Dim keys As String() = KeyColumns(c.TableName)
                If keys.Length > 0 Then
                    Dim prefixes As New List(Of String) From {""}
                    For i As Integer = 1 To name.Length - 1
                        If Char.IsUpper(name(i)) Then prefixes.Add(name.Substring(0, i))
                    Next
                    For Each p As String In prefixes
                        If p.EndsWith("To") Then prefixes.Add(p.Substring(0, p.Length - 2)) : Exit For
                    Next
                    ' an item of the owner's own table is named by the columns with the property's prefix
                    If c.TableName = TableOf(bo) Then prefixes.Remove("")
                    For Each p As String In prefixes
                        Dim vals As Object() = keys.Select(Function(k) bo.ColumnValue(p & k)).ToArray()
                        If vals.Any(Function(v) v Is Nothing) Then Continue For
                        FillByKeys(c, vals)
                        If c.Count > 0 Then found = c(0)
                        Exit For
                    Next
                End If
            End If
            st.Related(name) = found
            Return found
        End Function

        Public Sub SetRelated(ByVal bo As Object, ByVal name As String, ByVal value As Object)
            State(bo).Related(name) = value
        End Sub

        ''' <summary>A new collection of the class whose items implement the interface (Xs, Xes, XList, Yies).</summary>
        Public Function CollectionFor(ByVal itemInterface As Type, ByVal owner As Object) As BusinessObjectCollection
            Dim it As Type = [Global].App.GetAPITypeForInterface(itemInterface)
            If it Is Nothing Then Return Nothing
            Dim g As Type = it
            Do While g IsNot Nothing AndAlso Not (g.Namespace & ".").StartsWith("CALNENIX.API.Generated.")
                g = g.BaseType
            Loop
            If g Is Nothing Then Return Nothing
            Dim n As String = g.Name
            For Each cn As String In New String() {n & "s", n & "es", n & "List", If(n.EndsWith("y"), n.Substring(0, n.Length - 1) & "ies", n & "s")}
                Dim ct As Type = [Global].App.GetAPITypeForClass(g.Namespace & "." & cn)
                If ct IsNot Nothing Then
                    Dim org As String = Nothing, unit As String = Nothing
                    Dim oc As BusinessObjectCollection = TryCast(owner, BusinessObjectCollection)
                    If oc Is Nothing AndAlso TypeOf owner Is BusinessObject Then oc = TryCast(CType(owner, BusinessObject).Container, BusinessObjectCollection)
                    If oc IsNot Nothing Then org = oc.OrganizationId : unit = oc.OrganizationUnitId
                    Return CType(ct.GetConstructor(New Type() {GetType(String), GetType(String)}).Invoke(New Object() {org, unit}), BusinessObjectCollection)
                End If
            Next
            Return Nothing
        End Function

        ' ---------------------------------------------------------------- collections

        Public Function AddNew(ByVal c As BusinessObjectCollection) As IBusinessObject
            Dim item As IBusinessObject = c.BaseCreateNew()
            Dim bo As BusinessObject = TryCast(item, BusinessObject)
            If bo IsNot Nothing AndAlso bo.Row IsNot Nothing Then NumberNewRow(bo.Row)
            ' a new row of an organization's table belongs to the organization the collection works for
            For Each org As String() In {({"OrganizationId", c.OrganizationId}), ({"OrganizationUnitId", c.OrganizationUnitId})}
                If bo IsNot Nothing AndAlso bo.Row IsNot Nothing AndAlso bo.Row.Table.Columns.Contains(org(0)) AndAlso bo.Row.IsNull(org(0)) AndAlso Not String.IsNullOrEmpty(org(1)) Then bo.Row(org(0)) = org(1)
            Next
            c.Add(item)
            Return item
        End Function

        ''' <summary>Gives a new row the key values it lacks: for each empty key column, one more than the
        ''' largest value among the rows that share its other key values (as text of the same width, leading
        ''' zeros kept, where the column is text).</summary>
        Private Sub NumberNewRow(ByVal row As DataRow)
            Dim t As DataTable = row.Table
            For Each k As DataColumn In t.PrimaryKey
                If Not row.IsNull(k) Then Continue For
                Dim others As DataColumn() = t.PrimaryKey.Where(Function(o) o IsNot k).ToArray()
                Dim max As Long = 0, width As Integer = 0
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted OrElse r.IsNull(k) Then Continue For
                    If Not others.All(Function(o) Object.Equals(r(o), row(o))) Then Continue For
                    Dim text As String = System.Convert.ToString(r(k), Globalization.CultureInfo.InvariantCulture)
                    Dim n As Long
                    If Long.TryParse(text, n) AndAlso n >= max Then max = n : width = text.Length
                Next
                If k.DataType Is GetType(String) Then
                    row(k) = (max + 1).ToString(Globalization.CultureInfo.InvariantCulture).PadLeft(width, "0"c)
                Else
                    row(k) = System.Convert.ChangeType(max + 1, k.DataType, Globalization.CultureInfo.InvariantCulture)
                End If
            Next
        End Sub

        ''' <summary>Fill by key values: the values are matched, in order, with the table's key columns;
        ''' without values the collection's own filter is used.</summary>
        Public Sub FillByKeys(ByVal c As BusinessObjectCollection, ByVal keys As Object())
            If keys Is Nothing OrElse keys.Length = 0 Then
                c.Fill()
                Return
            End If
            If keys.Length = 1 AndAlso TypeOf keys(0) Is SearchObject Then
                CType(keys(0), SearchObject).ApplyTo(c.Filter)
                c.Fill()
                Return
            End If
            Dim cols As String() = KeyColumns(c.TableName)
            c.Filter.Reset()
            For i As Integer = 0 To Math.Min(keys.Length, cols.Length) - 1
                c.Filter.Add(cols(i), keys(i))
            Next
            If cols.Length = 0 Then c.Filter.Add("(no key)", keys(0))
            c.Fill()
        End Sub

        Public Sub Refresh(ByVal c As BusinessObjectCollection)
            c.Fill()
        End Sub

        ''' <summary>The first item whose property equals the value (or, given a dictionary, whose properties
        ''' equal all its values).</summary>
        Public Function FindObject(ByVal c As BusinessObjectCollection, ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject
            Dim pairs As New List(Of KeyValuePair(Of String, Object))
            If TypeOf name Is IDictionary Then
                For Each e As DictionaryEntry In CType(name, IDictionary)
                    pairs.Add(New KeyValuePair(Of String, Object)(System.Convert.ToString(e.Key), e.Value))
                Next
            Else
                pairs.Add(New KeyValuePair(Of String, Object)(System.Convert.ToString(name), value))
            End If
            For Each item As IBusinessObject In c
                If pairs.All(Function(p) String.Equals(System.Convert.ToString(ConvertTo(Of Object)(item.Getter(ColumnName(p.Key)))), System.Convert.ToString(p.Value), StringComparison.OrdinalIgnoreCase)) Then Return item
            Next
            Return Nothing
        End Function

        Public Function Exists(ByVal c As BusinessObjectCollection, ByVal name As String, Optional ByVal value As Object = Nothing) As Boolean
            Return FindObject(c, name, value) IsNot Nothing
        End Function

        Public Sub Remove(ByVal c As BusinessObjectCollection, ByVal item As Object)
            If TypeOf item Is Integer Then item = c(CInt(item))
            c.Remove(CType(item, IBusinessObject))
        End Sub

        Public Sub RemoveAt(ByVal c As BusinessObjectCollection, ByVal index As Integer)
            c.Remove(c(index))
        End Sub

        Public Sub RemoveAll(ByVal c As BusinessObjectCollection)
            For Each item As IBusinessObject In c.Items.ToList()
                c.Remove(item)
            Next
        End Sub

        Public Function Save(ByVal c As BusinessObjectCollection) As Boolean
            Return c.Save()
        End Function

        Public Function FirstItem(ByVal c As BusinessObjectCollection) As IBusinessObject
            Return If(c.Count > 0, c(0), Nothing)
        End Function

        ''' <summary>Checks every item against its schema's rules; True when none is broken.</summary>
        Public Function IsValid(ByVal c As BusinessObjectCollection) As Boolean
            c.ValidationIssues.Clear()
            For Each item As IBusinessObject In c
                If TypeOf item Is BusinessObject Then Validator.Check(CType(item, BusinessObject), c.ValidationIssues)
            Next
            Return c.ValidationIssues.ErrorCount = 0
        End Function

        Public Sub TrySaveAndThrowOnFail(ByVal c As BusinessObjectCollection)
            If Not c.Save() Then Throw New ApplicationException(String.Join(Environment.NewLine, c.ValidationIssues.Select(Function(i) i.Message)))
        End Sub

        ' ---------------------------------------------------------------- items

        Public Function ValidateItem(ByVal bo As BusinessObject) As Boolean
            Dim issues As IssuesCollection = State(bo).Issues
            issues.Clear()
            Validator.Check(bo, issues)
            Return issues.ErrorCount = 0
        End Function

        Public Function DeleteItem(ByVal bo As BusinessObject) As Boolean
            Dim c As BusinessObjectCollection = TryCast(bo.Container, BusinessObjectCollection)
            If c Is Nothing Then Return False
            c.Remove(bo)
            Return True
        End Function

    End Module

End Namespace

' Stand-in: the platform's SQL request objects (CALNENIX.SqlObjects, CALNENIX.DataAccess, CALNENIX.Interfaces).
' No database server: a stored-procedure request is answered from the table of the stand-in database
' named like the procedure (further result sets: tables "<name>_2", "<name>_3", ...), keeping the rows
' whose columns equal the values of the parameters that name them ('@'/'p' prefixes ignored); a parameter
' whose column the schema requires (no minOccurs="0") must be supplied. A procedure named for a write
' (..._CreateX, ..._Add_X, ..._DeleteX) stores its input values as a row of the table named without the verb
' (..._X), or deletes that row. MOBILE2_GET_PROFILE is answered from the customer's current rows.
' A SimpleRequest keeps its SQL text as given and is answered from the table named like the request, keeping
' the rows its WHERE and JOIN ... ON conditions (column =, <> or IN literal values, joined by AND) select, in
' the order of its ORDER BY columns; a DELETE removes the rows its conditions select. Output parameters take
' the first row's column of their name and come back in a table ParameterReturnValues too.
' Insert and update requests write their table.
Imports System.Data

Namespace CALNENIX.SqlObjects

    ''' <summary>Parameter directions, as the numbers of System.Data.ParameterDirection.</summary>
    Public NotInheritable Class StoredProcedureParameterDirection
        Private Sub New()
        End Sub
        Public Const Input As Integer = 1
        Public Const Output As Integer = 2
        Public Const InputOutput As Integer = 3
        Public Const ReturnValue As Integer = 6
    End Class

    <Serializable()> Public Class StoredProcedureParameterItem
        Public Property Name As String
        Public Property Value As Object
        Public Property Direction As Integer = StoredProcedureParameterDirection.Input
        Public Property DbType As DbType = DbType.String
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name : Me.Value = value
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object, ByVal direction As ParameterDirection)
            Me.Name = name : Me.Value = value : Me.Direction = CInt(direction)
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object, ByVal direction As Integer)
            Me.Name = name : Me.Value = value : Me.Direction = direction
        End Sub
        Public ReadOnly Property IsInput As Boolean
            Get
                Return Direction = StoredProcedureParameterDirection.Input OrElse Direction = StoredProcedureParameterDirection.InputOutput
            End Get
        End Property
    End Class

    <Serializable()> Public Class StoredProcedureParameterItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of StoredProcedureParameterItem)
        Public Overloads Sub Add(ByVal name As String, ByVal value As Object)
            Add(New StoredProcedureParameterItem(name, value))
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As StoredProcedureParameterItem
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Interface IBaseRequest
        Property RequestName As String
        ''' <summary>The request as SQL text (for messages; the stand-in database does not run it).</summary>
        ReadOnly Property SQL As String
    End Interface

    Public Interface IStoredProcedureRequest
        Inherits IBaseRequest
        Property StoredProcedureName As String
        ReadOnly Property InvocationParameters As StoredProcedureParameterItemCollection
    End Interface

    <Serializable()> Public Class StoredProcedureRequest
        Implements IStoredProcedureRequest
        Public Sub New()
        End Sub
        Public Sub New(ByVal storedProcedureName As String)
            Me.StoredProcedureName = storedProcedureName
        End Sub
        Public Property StoredProcedureName As String Implements IStoredProcedureRequest.StoredProcedureName
        Public Property RequestName As String Implements IBaseRequest.RequestName
            Get
                Return StoredProcedureName
            End Get
            Set(value As String)
                StoredProcedureName = value
            End Set
        End Property
        Public ReadOnly Property InvocationParameters As New StoredProcedureParameterItemCollection Implements IStoredProcedureRequest.InvocationParameters
        Public ReadOnly Property SQL As String Implements IBaseRequest.SQL
            Get
                Return "EXEC " & StoredProcedureName & " " & String.Join(", ", InvocationParameters.Select(Function(p) p.Name & " = " & Common.Functions.QuoteString(p.Value)))
            End Get
        End Property
    End Class

    ''' <summary>A column value of an insert or update request: table, column, parameter name, value.</summary>
    <Serializable()> Public Class QueryParameter
        Public Property TableName As String
        Public Property ColumnName As String
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    <Serializable()> Public Class QueryParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of QueryParameter)
        Public Overloads Sub Add(ByVal tableName As String, ByVal columnName As String, ByVal parameterName As String, ByVal value As Object)
            Add(New QueryParameter With {.TableName = tableName, .ColumnName = columnName, .ParameterName = parameterName, .Value = value})
        End Sub
    End Class

    <Serializable()> Public Class InsertRequest
        Implements IBaseRequest
        Public Sub New(ByVal tableName As String)
            Me.TableName = tableName
        End Sub
        Public ReadOnly Property SQL As String Implements IBaseRequest.SQL
            Get
                Return "INSERT INTO " & TableName
            End Get
        End Property
        Public Property TableName As String
        Public Property RequestName As String Implements IBaseRequest.RequestName
        ''' <summary>The column values of the new row.</summary>
        Public ReadOnly Property QueryParameters As New QueryParameterCollection
    End Class

    <Serializable()> Public Class UpdateRequest
        Implements IBaseRequest
        Public Sub New(ByVal tableName As String)
            Me.TableName = tableName
        End Sub
        Public ReadOnly Property SQL As String Implements IBaseRequest.SQL
            Get
                Return "UPDATE " & TableName
            End Get
        End Property
        Public Property TableName As String
        Public Property RequestName As String Implements IBaseRequest.RequestName
        ''' <summary>The new column values.</summary>
        Public ReadOnly Property UpdateParameters As New QueryParameterCollection
        ''' <summary>The columns that select the rows to change.</summary>
        Public ReadOnly Property QueryParameters As New QueryParameterCollection
    End Class

    Public Interface IQueryRequest
        ReadOnly Property Request As IBaseRequest
    End Interface

    <Serializable()> Public Class QueryRequest
        Implements IQueryRequest
        Public Sub New(ByVal request As IBaseRequest)
            Me.Request = request
        End Sub
        Public Sub New(ByVal request As IBaseRequest, ByVal transaction As Object)
            Me.Request = request
        End Sub
        Public ReadOnly Property Request As IBaseRequest Implements IQueryRequest.Request
    End Class

    <Serializable()> Public Class QueryRequestCollection
        Inherits System.Collections.ObjectModel.Collection(Of IQueryRequest)
    End Class

    <Serializable()> Public Class QueryResultCollection
        Inherits System.Collections.ObjectModel.Collection(Of IQueryResult)
    End Class

    Public Interface IQueryResult
        ReadOnly Property Success As Boolean
        ReadOnly Property DataSet As DataSet
        ReadOnly Property ValidationMessages As List(Of String)
        ReadOnly Property UserFriendErrorMessage As String
        ReadOnly Property OutputParameters As StoredProcedureParameterItemCollection
    End Interface

    <Serializable()> Public Class QueryResult
        Implements IQueryResult
        Public Property Success As Boolean Implements IQueryResult.Success
        Public Property DataSet As DataSet Implements IQueryResult.DataSet
        Public ReadOnly Property ValidationMessages As New List(Of String) Implements IQueryResult.ValidationMessages
        Public ReadOnly Property UserFriendErrorMessage As String Implements IQueryResult.UserFriendErrorMessage
            Get
                Return String.Join(" ", ValidationMessages)
            End Get
        End Property
        Public ReadOnly Property OutputParameters As New StoredProcedureParameterItemCollection Implements IQueryResult.OutputParameters
    End Class

End Namespace

Namespace CALNENIX.Interfaces

    Public Interface IRequest
        Inherits SqlObjects.IBaseRequest
    End Interface

    Public Interface IResultSet
        Function Unpack() As DataSet
    End Interface

End Namespace

Namespace CALNENIX.DataAccess

    ''' <summary>A named request with its SQL text (kept as given) and parameters.</summary>
    <Serializable()> Public Class SimpleRequest
        Implements Interfaces.IRequest
        Public Sub New(ByVal name As String, ByVal sql As String)
            Me.New(name, sql, Nothing)
        End Sub
        Public Sub New(ByVal name As String, ByVal sql As String, ByVal parameters As Object)
            RequestName = name : Me.Sql = sql : Me.Parameters = parameters
        End Sub
        Public Property RequestName As String Implements SqlObjects.IBaseRequest.RequestName
        Public Property Sql As String
        Public Property Parameters As Object
        Private ReadOnly Property IBaseRequest_SQL As String Implements SqlObjects.IBaseRequest.SQL
            Get
                Return Sql
            End Get
        End Property
    End Class

    <Serializable()> Public Class RequestSet
        Inherits System.Collections.ObjectModel.Collection(Of SimpleRequest)
    End Class

    <Serializable()> Public Class ResultSet
        Implements Interfaces.IResultSet
        Private ReadOnly _data As DataSet
        Public Sub New(ByVal data As DataSet)
            _data = data
        End Sub
        Public Function Unpack() As DataSet Implements Interfaces.IResultSet.Unpack
            Return _data
        End Function
    End Class

End Namespace

Namespace CALNENIX.StandIn

    ''' <summary>Answers requests from the stand-in database.</summary>
    Friend NotInheritable Class RequestAnswer
        Private Sub New()
        End Sub

        Private Shared Function Bare(ByVal name As String) As String
            name = If(name, "").TrimStart("@"c, ":"c)
            Return name
        End Function

        ''' <summary>A SimpleRequest whose SQL selects FROM a function that has a table is answered from that table,
        ''' the function's arguments selecting on its columns IN_1, IN_2, ...; one whose name no table has, from the
        ''' table its SQL selects FROM, its comparisons of a column with a literal (alias.COLUMN = 'value')
        ''' selecting on the columns of that name. False when neither applies.</summary>
        Private Shared Function FromSql(ByVal s As DataAccess.SimpleRequest, ByVal res As SqlObjects.QueryResult) As Boolean
            Dim f As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(s.Sql, ""), "FROM\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?\s*\(([^)]*)\)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim from As String = System.Text.RegularExpressions.Regex.Match(If(s.Sql, ""), "FROM\s+(?:\[?dbo\]?\.)?\[?(\w+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            If f.Success AndAlso Database.Data.Tables.Contains(f.Groups(1).Value) Then
                res.DataSet = Answer(f.Groups(1).Value, Arguments(f.Groups(2).Value))
            ElseIf Not Database.Data.Tables.Contains(s.RequestName) AndAlso from <> "" AndAlso Database.Data.Tables.Contains(from) Then
                Dim eq As New List(Of KeyValuePair(Of String, Object))
                For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(s.Sql, "(?:\w+\.)?(\w+)\s*=\s*('(?:[^']|'')*'|-?\d+(?:\.\d+)?)")
                    Dim v As String = m.Groups(2).Value
                    eq.Add(New KeyValuePair(Of String, Object)(m.Groups(1).Value, If(v.StartsWith("'"), v.Substring(1, v.Length - 2).Replace("''", "'"), v)))
                Next
                res.DataSet = Answer(from, eq)
            Else
                Return False
            End If
            Return True
        End Function

        ''' <summary>A function call's arguments as pairs ("1", value), ("2", value), ...; NULL gives Nothing.</summary>
        Private Shared Function Arguments(ByVal text As String) As IEnumerable(Of KeyValuePair(Of String, Object))
            Dim list As New List(Of KeyValuePair(Of String, Object))
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(text, "\s*('(?:[^']|'')*'|[^,]*)\s*(?:,|$)")
                If m.Index = text.Length AndAlso list.Count > 0 Then Exit For
                Dim v As String = m.Groups(1).Value.Trim()
                Dim value As Object = If(v.StartsWith("'"), CObj(v.Substring(1, v.Length - 2).Replace("''", "'")), If(v.Equals("NULL", StringComparison.OrdinalIgnoreCase) OrElse v = "", Nothing, CObj(v)))
                list.Add(New KeyValuePair(Of String, Object)(CStr(list.Count + 1), value))
            Next
            Return list
        End Function

        ''' <summary>The column a parameter selects on: "IN_&lt;parameter&gt;" before a result column of the parameter's name.</summary>
        Private Shared Function Column(ByVal t As DataTable, ByVal parameter As String) As DataColumn
            Dim n As String = Bare(parameter)
            If t.Columns.Contains("IN_" & n) Then Return t.Columns("IN_" & n)
            If t.Columns.Contains(n) Then Return t.Columns(n)
            If n.Length > 1 AndAlso (n(0) = "p"c OrElse n(0) = "P"c) AndAlso t.Columns.Contains(n.Substring(1)) Then Return t.Columns(n.Substring(1))
            Return Nothing
        End Function

        Private Shared Function Same(ByVal stored As Object, ByVal value As Object) As Boolean
            If stored Is DBNull.Value Then Return value Is Nothing OrElse value Is DBNull.Value
            If TypeOf stored Is Date AndAlso Not TypeOf value Is Date Then
                Dim d As Date
                Return Date.TryParse(Convert.ToString(value), d) AndAlso d = CDate(stored)
            End If
            Return String.Equals(Convert.ToString(stored, Globalization.CultureInfo.InvariantCulture),
                                 Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The tables named like the request (and its further result sets), each with the rows the
        ''' given input values select.</summary>
        Public Shared Function Answer(ByVal name As String, ByVal inputs As IEnumerable(Of KeyValuePair(Of String, Object))) As DataSet
            Dim result As New DataSet() ' named NewDataSet, as a filled data set is
            Dim db As DataSet = Database.Data
            Dim names As New List(Of String) From {name}
            Dim i As Integer = 2
            Do While db.Tables.Contains(name & "_" & i)
                names.Add(name & "_" & i) : i += 1
            Loop
            For Each n As String In names
                Dim t As DataTable = db.Tables(n)
                If t Is Nothing Then Continue For
                Dim copy As DataTable = t.Clone()
                copy.TableName = If(n = name, "Table", "Table" & (result.Tables.Count))
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim ok As Boolean = True
                    For Each p As KeyValuePair(Of String, Object) In inputs
                        Dim c As DataColumn = Column(t, p.Key)
                        If c Is Nothing OrElse p.Value Is Nothing OrElse p.Value Is DBNull.Value Then Continue For
                        If Not Same(r(c), p.Value) Then ok = False : Exit For
                    Next
                    If ok Then copy.ImportRow(r)
                Next
                result.Tables.Add(copy)
            Next
            Return result
        End Function

        ''' <summary>The column of the table that a SQL name names: the same name, or one like it in upper case with
        ''' underscores (CUS_ for Customer), else the text column ...String of a code named so.</summary>
        Private Shared Function SqlColumn(ByVal t As DataTable, ByVal name As String) As DataColumn
            Dim flat As Func(Of String, String) = Function(x) x.Replace("_", "").ToUpperInvariant()
            Dim cols As IEnumerable(Of DataColumn) = t.Columns.Cast(Of DataColumn)()
            Return If(cols.FirstOrDefault(Function(dc) dc.ColumnName = name OrElse flat(dc.ColumnName) = flat(name) OrElse
                flat(dc.ColumnName) = flat(Text.RegularExpressions.Regex.Replace(name, "^CUS_", "CUSTOMER_", Text.RegularExpressions.RegexOptions.IgnoreCase))),
                cols.FirstOrDefault(Function(dc) flat(dc.ColumnName) = flat(name) & "STRING"))
        End Function

        ''' <summary>The rows of the table that meet every SQL condition (comparisons, LIKE, IN, AND/OR, as
        ''' DataTable.Select reads them); a column is named as SqlColumn finds it. Nothing when there is no
        ''' condition or one names no column.</summary>
        Public Shared Function SqlRows(ByVal t As DataTable, ByVal conditions As IEnumerable(Of String)) As HashSet(Of DataRow)
            If conditions Is Nothing OrElse Not conditions.Any() Then Return Nothing
            Dim expr As String = String.Join(" AND ", conditions.Select(Function(c) "(" & Text.RegularExpressions.Regex.Replace(c, "'[^']*'|[A-Za-z_][A-Za-z0-9_]*",
                Function(m)
                    If m.Value.StartsWith("'") OrElse {"AND", "OR", "NOT", "IN", "LIKE", "IS", "NULL"}.Contains(m.Value.ToUpperInvariant()) Then Return m.Value
                    Dim col As DataColumn = SqlColumn(t, m.Value)
                    Return If(col Is Nothing, m.Value, "[" & col.ColumnName & "]")
                End Function) & ")"))
            Try
                Return New HashSet(Of DataRow)(t.Select(expr))
            Catch ex As InvalidExpressionException
                Return Nothing
            End Try
        End Function

        ''' <summary>Keeps the rows of a SimpleRequest's table that meet the conditions after its SQL text's WHERE.</summary>
        Private Shared Sub KeepWhere(ByVal t As DataTable, ByVal sql As String)
            Dim where As Integer = If(sql, "").IndexOf(" WHERE ", StringComparison.OrdinalIgnoreCase)
            Dim keep As HashSet(Of DataRow) = If(where < 0, Nothing, SqlRows(t, {sql.Substring(where + 7)}))
            If keep IsNot Nothing Then t.Rows.Cast(Of DataRow)().Where(Function(r) Not keep.Contains(r)).ToList().ForEach(Sub(r) t.Rows.Remove(r))
        End Sub

        ''' <summary>Puts the rows in the order of the SQL text's ORDER BY columns that the table has.</summary>
        Private Shared Sub Sort(ByVal t As DataTable, ByVal sql As String)
            Dim by As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(sql, ""), ".*\bORDER\s+BY\s+(.*)$", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            Dim keys As String() = by.Groups(1).Value.Split(","c).Select(Function(k) Text.RegularExpressions.Regex.Match(k, "^\s*(?:\w+\.)?(\w+)(\s+(?:ASC|DESC))?\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)).
                Where(Function(k) k.Success AndAlso t.Columns.Contains(k.Groups(1).Value)).Select(Function(k) "[" & k.Groups(1).Value & "]" & k.Groups(2).Value).ToArray()
            If keys.Length = 0 Then Return
            Dim rows As List(Of Object()) = t.Select("", String.Join(",", keys)).Select(Function(r) r.ItemArray).ToList()
            t.Rows.Clear()
            rows.ForEach(Sub(values) t.Rows.Add(values))
        End Sub

        ''' <summary>The table that the business objects named like a database table use (WEB_SHOPPING_CART_ITEM:
        ''' WebShoppingCartItems), else the table of that name.</summary>
        Private Shared Function ObjectTable(ByVal name As String) As DataTable
            Dim n As String = String.Concat(name.Split("_"c).Where(Function(w) w <> "").Select(Function(w) w.Substring(0, 1).ToUpperInvariant() & w.Substring(1).ToLowerInvariant()))
            For Each c As String In {n & "s", n & "es", n & "List"}
                Dim objects As API.Core.BusinessObjectCollection = TryCast([Global].App.GetCollection("", "", Nothing, c), API.Core.BusinessObjectCollection)
                If objects IsNot Nothing Then Return Database.Data.Tables(objects.TableName)
            Next
            Return Database.Data.Tables(name)
        End Function

        ''' <summary>A DELETE request (DELETE [alias] FROM table [alias] [INNER JOIN table alias ON ...] WHERE ...)
        ''' removes the stored rows of its table (as ObjectTable finds it) for which, with a row of the joined table,
        ''' the ON and WHERE conditions hold, and saves. False for any other request.</summary>
        Private Shared Function Delete(ByVal sql As String, ByVal res As SqlObjects.QueryResult) As Boolean
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(sql, ""), "^\s*DELETE\s+(?:\w+\s+)?FROM\s+(\w+)(?:\s+(?!WHERE\b|INNER\b|JOIN\b)(\w+))?(?:\s+(?:INNER\s+)?JOIN\s+(\w+)\s+(\w+)\s+ON\s+(.*?))?\s+WHERE\s+(.*)$",
                Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            If Not m.Success Then Return False
            res.DataSet = New DataSet
            Dim t As DataTable = ObjectTable(m.Groups(1).Value)
            Dim j As DataTable = If(m.Groups(3).Success, ObjectTable(m.Groups(3).Value), Nothing)
            If t Is Nothing OrElse (m.Groups(3).Success AndAlso j Is Nothing) Then Return True
            Dim cond As String = If(m.Groups(5).Success, "(" & m.Groups(5).Value & ") AND ", "") & "(" & m.Groups(6).Value & ")"
            Dim gone As List(Of DataRow) = t.Select().Where(Function(r) r.RowState <> DataRowState.Added AndAlso If(j Is Nothing, {CType(Nothing, DataRow)}, j.Select()).Any(
                Function(s) Holds(cond, Bound(Bound(Bound(New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase), m.Groups(4).Value, s), m.Groups(1).Value, r), m.Groups(2).Value, r)))).ToList()
            ' the rows' own child tables (WebShoppingCartItemBadges of WebShoppingCartItems) lose theirs, as a cascading key does
            Dim key As DataColumn = t.PrimaryKey.FirstOrDefault()
            Dim ids As List(Of Object) = If(key Is Nothing, New List(Of Object), gone.Select(Function(r) r(key)).ToList())
            For Each c As DataTable In Database.Data.Tables.Cast(Of DataTable)().Where(Function(x) key IsNot Nothing AndAlso x IsNot t AndAlso x.TableName.StartsWith(t.TableName.TrimEnd("s"c)) AndAlso x.Columns.Contains(key.ColumnName))
                c.Select().Where(Function(r) ids.Contains(r(key.ColumnName))).ToList().ForEach(Sub(r) c.Rows.Remove(r))
            Next
            gone.ForEach(Sub(r) t.Rows.Remove(r))
            Database.Save(New HashSet(Of DataRow))
            Return True
        End Function

        ''' <summary>The rows bound to aliases, with the row bound to the alias and to "" (bare column names).</summary>
        Private Shared Function Bound(ByVal rows As Dictionary(Of String, DataRow), ByVal [alias] As String, ByVal row As DataRow) As Dictionary(Of String, DataRow)
            Dim b As New Dictionary(Of String, DataRow)(rows, rows.Comparer)
            b([alias]) = row : b("") = row
            Return b
        End Function

        ''' <summary>Whether a SQL condition holds for the rows bound to its aliases: a (SELECT alias.COLUMN FROM table
        ''' alias WHERE ...) gives the column of its first row, an alias.COLUMN or bare COLUMN (as SqlColumn names it)
        ''' the bound row's value, a comparison with a column its row lacks holds, CASE WHEN ... THEN ... ELSE ... END
        ''' is an IIF, and the rest is read as DataTable.Select reads it.</summary>
        Private Shared Function Holds(ByVal cond As String, ByVal rows As Dictionary(Of String, DataRow)) As Boolean
            Const ci As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
            cond = Text.RegularExpressions.Regex.Replace(cond, "\(\s*SELECT\s+(?:\w+\.)?(\w+)\s+FROM\s+(\w+)\s+(\w+)\s+WHERE\s+([^()]*)\)", Function(q)
                Dim t As DataTable = ObjectTable(q.Groups(2).Value)
                Dim first As DataRow = If(t Is Nothing, Nothing, t.Select().FirstOrDefault(Function(r) Holds(q.Groups(4).Value, Bound(rows, q.Groups(3).Value, r))))
                Dim c As DataColumn = If(first Is Nothing, Nothing, SqlColumn(t, q.Groups(1).Value))
                Return If(c Is Nothing, "NULL", Literal(first(c)))
            End Function, ci)
            cond = Text.RegularExpressions.Regex.Replace(cond, "'(?:[^']|'')*'|\b(?:(\w+)\.)?([A-Za-z_]\w*)\b", Function(x)
                Dim r As DataRow = Nothing
                If x.Value.StartsWith("'") OrElse {"AND", "OR", "NOT", "IN", "LIKE", "IS", "NULL", "CASE", "WHEN", "THEN", "ELSE", "END"}.Contains(x.Value.ToUpperInvariant()) OrElse
                    Not rows.TryGetValue(x.Groups(1).Value, r) OrElse r Is Nothing Then Return x.Value
                Dim c As DataColumn = SqlColumn(r.Table, x.Groups(2).Value)
                Return If(c Is Nothing, "[?]", Literal(r(c)))
            End Function)
            Const operand As String = "(?:'(?:[^']|'')*'|[^\s()']+)"
            cond = Text.RegularExpressions.Regex.Replace(cond, "\[\?\]\s*(?:=|<>|<=|>=|<|>)\s*" & operand & "|" & operand & "\s*(?:=|<>|<=|>=|<|>)\s*\[\?\]|\[\?\]\s+IS\s+(?:NOT\s+)?NULL", "1 = 1", ci)
            cond = Text.RegularExpressions.Regex.Replace(cond, "\bCASE\s+WHEN\s+(.*?)\s+THEN\s+(.*?)\s+ELSE\s+(.*?)\s+END\b", "IIF($1, $2, $3)", ci)
            Try
                Dim one As New DataTable
                one.Rows.Add()
                Return one.Select(cond).Length = 1
            Catch ex As InvalidExpressionException
                Return False
            End Try
        End Function

        ''' <summary>A value as a SQL literal; true/false as 'Y'/'N'.</summary>
        Private Shared Function Literal(ByVal v As Object) As String
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.DBNull : Return "NULL"
                Case TypeCode.Boolean : Return If(CBool(v), "'Y'", "'N'")
                Case TypeCode.SByte To TypeCode.Decimal : Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
                Case Else : Return "'" & Convert.ToString(v, Globalization.CultureInfo.InvariantCulture).Replace("'", "''") & "'"
            End Select
        End Function

        ''' <summary>Stores a writing procedure's input values as a row of its table (a value that names no column
        ''' adds one): the row whose key columns (the primary key, else the first column) equal the values given
        ''' for them is changed, else a row is added, a key given as 0 or not at all taking the next number; a
        ''' delete removes that row instead. Saves, and gives the row's key values.</summary>
        Private Shared Function Write(ByVal t As DataTable, ByVal inputs As IEnumerable(Of KeyValuePair(Of String, Object)), ByVal delete As Boolean) As IEnumerable(Of KeyValuePair(Of String, Object))
            For Each p As KeyValuePair(Of String, Object) In inputs.Where(Function(i) Not delete AndAlso Column(t, i.Key) Is Nothing)
                t.Columns.Add(Bare(p.Key), If(p.Value Is Nothing, GetType(String), p.Value.GetType()))
            Next
            Dim keys As DataColumn() = If(t.PrimaryKey.Length > 0, t.PrimaryKey, {t.Columns(0)})
            Dim given As Func(Of DataColumn, Object) = Function(k) inputs.Where(Function(p) Column(t, p.Key) Is k).Select(Function(p) p.Value).FirstOrDefault()
            Dim row As DataRow = t.Select().FirstOrDefault(Function(r) keys.All(Function(k) given(k) IsNot Nothing AndAlso Same(r(k), given(k))))
            If delete Then
                If row IsNot Nothing Then t.Rows.Remove(row)
                Database.Save(New HashSet(Of DataRow))
                Return keys.Select(Function(k) New KeyValuePair(Of String, Object)(k.ColumnName, given(k))).ToList()
            End If
            If row Is Nothing Then row = t.NewRow()
            For Each p As KeyValuePair(Of String, Object) In inputs
                row(Column(t, p.Key)) = If(p.Value, DBNull.Value)
            Next
            For Each k As DataColumn In keys.Where(Function(c) row.IsNull(c) OrElse Convert.ToString(row(c)) = "0")
                row(k) = [Global].App.NextNumber(t.TableName, k.ColumnName)
            Next
            If row.RowState = DataRowState.Detached Then t.Rows.Add(row)
            Database.Save(New HashSet(Of DataRow) From {row})
            Return keys.Select(Function(k) New KeyValuePair(Of String, Object)(k.ColumnName, row(k))).ToList()
        End Function

        ''' <summary>MOBILE2_GET_PROFILE for the customer that IP_MCID and IP_SCID name, from the customer's current
        ''' rows: its Customers row (the job title of its PrimaryAddresses row), its CustomerAddressDetails rows each
        ''' with its CustomerAddresses row, and its CustomerCommunications rows make the first three result tables.
        ''' A column takes the value of the column of these rows that SqlColumn names by it (true/false as Y/N);
        ''' one they lack keeps the procedure table's value for the same customer, address or communication type.
        ''' The company contacts (fourth table) are as stored.</summary>
        Private Shared Function Profile(ByVal inputs As IEnumerable(Of KeyValuePair(Of String, Object))) As DataSet
            Dim who As Object() = {"IP_MCID", "IP_SCID"}.Select(Function(n) inputs.FirstOrDefault(Function(p) Bare(p.Key) = n).Value).ToArray()
            Dim mine As Func(Of String, DataRow()) = Function(n) If(Database.Data.Tables(n) Is Nothing, New DataRow() {},
                Database.Data.Tables(n).Select().Where(Function(r) Same(r("MasterCustomerId"), who(0)) AndAlso Same(r("SubCustomerId"), who(1))).ToArray())
            Dim sources As IEnumerable(Of DataRow())() = {mine("Customers").Select(Function(c) {c}),
                mine("CustomerAddressDetails").Select(Function(d) {d}.Concat(Database.Data.Tables("CustomerAddresses").Select().Where(Function(a) Same(a("CustomerAddressId"), d("CustomerAddressId")))).ToArray()),
                mine("CustomerCommunications").Select(Function(c) {c})}
            Dim keys As String()() = {({"IP_MCID", "IP_SCID"}), ({"cus_address_id"}), ({"comm_type_code"})}
            Dim result As DataSet = Answer("MOBILE2_GET_PROFILE", inputs)
            For i As Integer = 0 To Math.Min(2, result.Tables.Count - 1)
                Dim t As DataTable = result.Tables(i), stored As DataTable = Database.Data.Tables("MOBILE2_GET_PROFILE" & If(i = 0, "", "_" & (i + 1)))
                t.Rows.Clear()
                For Each src As DataRow() In sources(i)
                    Dim r As DataRow = t.NewRow()
                    r("IP_MCID") = who(0) : r("IP_SCID") = who(1)
                    For Each c As DataColumn In t.Columns
                        Dim v As Object = src.Select(Function(s) If(SqlColumn(s.Table, c.ColumnName) Is Nothing, DBNull.Value, s(SqlColumn(s.Table, c.ColumnName)))).FirstOrDefault(Function(x) x IsNot DBNull.Value)
                        If v IsNot Nothing Then r(c) = If(TypeOf v Is Boolean AndAlso c.DataType IsNot GetType(Boolean), If(CBool(v), "Y", "N"), v)
                    Next
                    If i = 0 AndAlso mine("PrimaryAddresses").Length > 0 Then r("PRIMARY_JOB_TITLE") = mine("PrimaryAddresses")(0)("JobTitle")
                    Dim old As DataRow = stored.Select().FirstOrDefault(Function(o) keys(i).All(Function(k) Same(o(k), r(k))))
                    For Each c As DataColumn In t.Columns
                        If r.IsNull(c) AndAlso old IsNot Nothing Then r(c) = old(c.ColumnName)
                    Next
                    t.Rows.Add(r)
                Next
            Next
            Return result
        End Function

        Public Shared Function Execute(ByVal request As SqlObjects.IBaseRequest) As SqlObjects.QueryResult
            Dim res As New SqlObjects.QueryResult
            Select Case True
                Case TypeOf request Is SqlObjects.IStoredProcedureRequest
                    Dim sp As SqlObjects.IStoredProcedureRequest = CType(request, SqlObjects.IStoredProcedureRequest)
                    Dim inputs As IEnumerable(Of KeyValuePair(Of String, Object)) = sp.InvocationParameters.Where(Function(p) p.IsInput).
                        Select(Function(p) New KeyValuePair(Of String, Object)(p.Name, p.Value)).ToList()
                    ' a procedure named for a write (..._CreateX, ..._Add_X, ..._DeleteX) writes the table named without the verb
                    Dim w As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sp.StoredProcedureName, "^(.*_)(Add|Create|Insert|Update|Delete)_?(?=[A-Z])(.*)$")
                    Dim name As String = If(w.Success AndAlso Database.Data.Tables.Contains(w.Groups(1).Value & w.Groups(3).Value), w.Groups(1).Value & w.Groups(3).Value, sp.StoredProcedureName)
                    If Not Database.Data.Tables.Contains(name) Then res.ValidationMessages.Add("No data for procedure " & sp.StoredProcedureName & ".")
                    For Each p As SqlObjects.StoredProcedureParameterItem In sp.InvocationParameters
                        Dim c As DataColumn = If(p.IsInput AndAlso p.Value Is Nothing AndAlso Database.Data.Tables.Contains(name), Column(Database.Data.Tables(name), p.Name), Nothing)
                        If c IsNot Nothing AndAlso Not c.AllowDBNull Then res.ValidationMessages.Add("Procedure or function '" & sp.StoredProcedureName & "' expects parameter '" & p.Name & "', which was not supplied.")
                    Next
                    If name <> sp.StoredProcedureName AndAlso res.ValidationMessages.Count = 0 Then
                        Try
                            inputs = Write(Database.Data.Tables(name), inputs, w.Groups(2).Value = "Delete")
                        Catch ex As DataException
                            res.ValidationMessages.Add(ex.Message)
                        End Try
                    End If
                    res.DataSet = If(name = "MOBILE2_GET_PROFILE", Profile(inputs), Answer(name, inputs))
                    ' output parameters take the column of the same name of the first row
                    For Each p As SqlObjects.StoredProcedureParameterItem In sp.InvocationParameters
                        If p.Direction = SqlObjects.StoredProcedureParameterDirection.Input Then Continue For
                        Dim t As DataTable = If(res.DataSet.Tables.Count > 0, res.DataSet.Tables(0), Nothing)
                        If t IsNot Nothing AndAlso t.Rows.Count > 0 AndAlso Column(t, p.Name) IsNot Nothing Then p.Value = t.Rows(0)(Column(t, p.Name))
                        res.OutputParameters.Add(p)
                    Next
                    ' as the platform does, the output values also come back as the table ParameterReturnValues
                    If res.OutputParameters.Count > 0 Then
                        Dim prv As DataTable = res.DataSet.Tables.Add("ParameterReturnValues")
                        prv.Columns.Add("ParameterName", GetType(String)) : prv.Columns.Add("ParameterValue", GetType(String))
                        For Each p As SqlObjects.StoredProcedureParameterItem In res.OutputParameters
                            prv.Rows.Add(p.Name, Convert.ToString(p.Value, Globalization.CultureInfo.InvariantCulture))
                        Next
                    End If
                Case TypeOf request Is DataAccess.SimpleRequest
                    Dim s As DataAccess.SimpleRequest = CType(request, DataAccess.SimpleRequest)
                    If Delete(s.Sql, res) OrElse FromSql(s, res) Then Exit Select
                    res.DataSet = Answer(s.RequestName, Pairs(s.Parameters))
                    If res.DataSet.Tables.Count > 0 Then Where(res.DataSet.Tables(0), s.Sql)
                Case TypeOf request Is SqlObjects.InsertRequest
                    Dim ins As SqlObjects.InsertRequest = CType(request, SqlObjects.InsertRequest)
                    Dim t As DataTable = Table(ins.TableName, ins.QueryParameters)
                    Dim r As DataRow = t.NewRow()
                    For Each p As SqlObjects.QueryParameter In ins.QueryParameters
                        r(p.ColumnName) = If(p.Value, DBNull.Value)
                    Next
                    t.Rows.Add(r)
                    Database.Save({r}) ' a stored row: a later save keeps it
                    res.DataSet = New DataSet
                Case TypeOf request Is SqlObjects.UpdateRequest
                    Dim upd As SqlObjects.UpdateRequest = CType(request, SqlObjects.UpdateRequest)
                    Dim t As DataTable = Table(upd.TableName, upd.UpdateParameters.Concat(upd.QueryParameters))
                    For Each r As DataRow In t.Rows
                        If r.RowState = DataRowState.Deleted Then Continue For
                        If Not upd.QueryParameters.All(Function(q) Same(r(q.ColumnName), q.Value)) Then Continue For
                        For Each p As SqlObjects.QueryParameter In upd.UpdateParameters
                            r(p.ColumnName) = If(p.Value, DBNull.Value)
                        Next
                    Next
                    Database.Save()
                    res.DataSet = New DataSet
                Case Else
                    res.DataSet = New DataSet
                    res.ValidationMessages.Add("Unknown request.")
            End Select
            If TypeOf request Is DataAccess.SimpleRequest AndAlso res.DataSet.Tables.Count > 0 Then KeepWhere(res.DataSet.Tables(0), CType(request, DataAccess.SimpleRequest).Sql) : Sort(res.DataSet.Tables(0), CType(request, DataAccess.SimpleRequest).Sql)
            res.Success = res.ValidationMessages.Count = 0
            Return res
        End Function

        Private Shared Function Table(ByVal name As String, ByVal columns As IEnumerable(Of SqlObjects.QueryParameter)) As DataTable
            Dim t As DataTable = Database.Data.Tables(name)
            If t Is Nothing Then t = Database.Data.Tables.Add(name)
            For Each p As SqlObjects.QueryParameter In columns
                If Not t.Columns.Contains(p.ColumnName) Then t.Columns.Add(p.ColumnName, If(p.Value Is Nothing, GetType(String), p.Value.GetType()))
            Next
            Return t
        End Function

        ''' <summary>Drops the rows that the SQL text's WHERE and JOIN ... ON conditions (column = value, column <> value,
        ''' column IN (values), joined by AND) do not select; a condition on a column the table lacks, or between two
        ''' columns, selects every row.</summary>
        Private Shared Sub Where(ByVal t As DataTable, ByVal sql As String)
            Const opts As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(If(sql, ""), "\b(?:ON|WHERE)\b(.*?)(?=\b(?:INNER|LEFT|RIGHT|JOIN|WHERE|ORDER\s+BY|GROUP\s+BY)\b|$)", opts)
                For Each cond As String In Text.RegularExpressions.Regex.Split(m.Groups(1).Value, "\bAND\b(?=(?:[^']*'[^']*')*[^']*$)", Text.RegularExpressions.RegexOptions.IgnoreCase)
                    Dim c As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(cond, "^\s*\(?\s*(?:\w+\.)?(\w+)\s*(=|<>|\bIN\b)\s*\(?(.*?)\)?\s*\)?\s*$", opts)
                    If Not c.Success OrElse Not t.Columns.Contains(c.Groups(1).Value) Then Continue For
                    Dim values As New List(Of String)
                    For Each v As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(c.Groups(3).Value, "'((?:[^']|'')*)'|([^,\s]+)")
                        values.Add(If(v.Groups(1).Success, v.Groups(1).Value.Replace("''", "'"), v.Groups(2).Value))
                        If v.Groups(2).Success AndAlso Not Decimal.TryParse(v.Groups(2).Value, Nothing) Then values = Nothing : Exit For
                    Next
                    If values Is Nothing Then Continue For
                    For Each r As DataRow In t.Select()
                        If r.IsNull(c.Groups(1).Value) OrElse values.Any(Function(v) Same(r(c.Groups(1).Value), v)) = (c.Groups(2).Value = "<>") Then t.Rows.Remove(r)
                    Next
                Next
            Next
        End Sub

        Private Shared Function Pairs(ByVal parameters As Object) As IEnumerable(Of KeyValuePair(Of String, Object))
            Dim list As New List(Of KeyValuePair(Of String, Object))
            If TypeOf parameters Is IDictionary Then
                For Each e As DictionaryEntry In CType(parameters, IDictionary)
                    list.Add(New KeyValuePair(Of String, Object)(Convert.ToString(e.Key), e.Value))
                Next
            ElseIf TypeOf parameters Is IEnumerable(Of SqlObjects.StoredProcedureParameterItem) Then
                For Each p As SqlObjects.StoredProcedureParameterItem In CType(parameters, IEnumerable(Of SqlObjects.StoredProcedureParameterItem))
                    list.Add(New KeyValuePair(Of String, Object)(p.Name, p.Value))
                Next
            End If
            Return list
        End Function
    End Class

End Namespace

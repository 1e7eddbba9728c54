' Start of the API user layer (001): resolves a collection through [Global].App by interface (or
' class) name, fills it by its keys, adds, changes or removes items, saves and prints the rows.
'
'   APIUserHost.exe [db=FILE] [org=ORG unit=UNIT] NAME command...
'     fill K=V ...        the collection's own Fill(keys) when one takes these names, else a filter
'     add P=V ...         AddNew, then set the properties
'     set N P=V ...       change item N
'     remove N            remove item N
'     save                save; prints the issues when the rules refuse it
'     child N LIST        go on with item N's child list LIST
'     codes N PROP        list the valid codes of item N's code property PROP
'     show P,P,...        the properties printed for each row (default: the item interface's)
'     print               print the rows
Imports System.Reflection
Imports CALNENIX.API.Core

Public Module Program

    Private Const Commands As String = "|fill|add|set|remove|save|child|codes|show|print|"

    Public Function Main(ByVal args As String()) As Integer
        Try
            Run(args, Console.Out)
            Return 0
        Catch ex As Exception
            Dim e As Exception = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
            Console.Error.WriteLine("error: " & e.Message)
            If Environment.GetEnvironmentVariable("APIUSERHOST_TRACE") IsNot Nothing Then Console.Error.WriteLine(e.ToString())
            Return 1
        End Try
    End Function

    Public Sub Run(ByVal args As String(), ByVal out As IO.TextWriter)
        Dim a As New List(Of String)(args)
        Dim db As String = Configuration.ConfigurationManager.AppSettings("CALNENIX.DatabaseFile")
        If Not String.IsNullOrEmpty(db) AndAlso Not IO.Path.IsPathRooted(db) Then db = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, db)
        Dim org As String = "", unit As String = ""
        Do While a.Count > 0 AndAlso a(0).Contains("=")
            Dim kv As String() = a(0).Split(New Char() {"="c}, 2)
            Select Case kv(0).ToLowerInvariant()
                Case "db" : db = kv(1)
                Case "org" : org = kv(1)
                Case "unit" : unit = kv(1)
                Case Else : Throw New ArgumentException("unknown option " & kv(0))
            End Select
            a.RemoveAt(0)
        Loop
        If a.Count = 0 Then Throw New ArgumentException("usage: APIUserHost.exe [db=FILE] [org=ORG unit=UNIT] NAME command...")
        CALNENIX.StandIn.Database.File = db
        out.WriteLine("database: " & db)

        Dim coll As Object = Resolve(a(0), org, unit)
        out.WriteLine("collection: " & coll.GetType().FullName & " (items: " & CType(coll, BusinessObjectCollection).ItemType.FullName & ")")
        Dim show As String() = Nothing
        Dim i As Integer = 1
        Do While i < a.Count
            Dim cmd As String = a(i).ToLowerInvariant()
            If Not Commands.Contains("|" & cmd & "|") Then Throw New ArgumentException("unknown command " & a(i))
            Dim rest As New List(Of String)
            i += 1
            Do While i < a.Count AndAlso Not Commands.Contains("|" & a(i).ToLowerInvariant() & "|")
                rest.Add(a(i)) : i += 1
            Loop
            Select Case cmd
                Case "fill"
                    Fill(coll, Pairs(rest, 0))
                    out.WriteLine("fill: " & coll.Count & " rows")
                Case "add"
                    ' the collection's own AddNew, else its interface's (a standard collection of the stand-in has it there only)
                    Dim item As Object = If(coll.GetType().GetMethods().Any(Function(m) m.Name = "AddNew"), coll.AddNew(),
                        coll.GetType().GetInterfaces().Select(Function(t) t.GetMethod("AddNew", Type.EmptyTypes)).First(Function(m) m IsNot Nothing).Invoke(coll, Nothing))
                    SetAll(item, Pairs(rest, 0))
                    out.WriteLine("add: row " & (coll.Count - 1))
                Case "set"
                    SetAll(ItemAt(coll, rest(0)), Pairs(rest, 1))
                    out.WriteLine("set: row " & rest(0))
                Case "remove"
                    coll.Remove(ItemAt(coll, rest(0)))
                    out.WriteLine("remove: row " & rest(0))
                Case "save"
                    If coll.Save() Then
                        out.WriteLine("save: ok")
                    Else
                        out.WriteLine("save: refused")
                        For Each issue As Validation.IIssue In coll.ValidationIssues
                            out.WriteLine("  " & issue.Message)
                        Next
                    End If
                Case "child"
                    coll = CallByName(ItemAt(coll, rest(0)), rest(1), CallType.Get)
                    show = Nothing
                    out.WriteLine("child: " & rest(1) & " = " & coll.GetType().FullName & ", " & coll.Count & " rows")
                Case "codes"
                    Dim code As ICode = CType(CallByName(ItemAt(coll, rest(0)), rest(1), CallType.Get), ICode)
                    out.WriteLine("codes: " & rest(1) & " (now '" & code.Code & "'), " & code.List.Count & " valid")
                    For Each m As ICodeListMember In code.List
                        out.WriteLine("  " & m.Code & " - " & m.Description)
                    Next
                Case "show"
                    show = String.Join(",", rest).Split(","c)
                Case "print"
                    Print(coll, show, out)
            End Select
        Loop
    End Sub

    ''' <summary>The collection registered for the interface of this name, else the collection class of this name.</summary>
    Private Function Resolve(ByVal name As String, ByVal org As String, ByVal unit As String) As Object
        Dim user As Assembly = GetType(CALNENIX.API.User.CustomerInfo.Customers).Assembly
        Dim itf As Type = Nothing
        For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            If asm.IsDynamic Then Continue For
            Try
                itf = asm.GetTypes().FirstOrDefault(Function(t) t.IsInterface AndAlso (t.Name = name OrElse t.FullName = name))
            Catch ex As ReflectionTypeLoadException
            End Try
            If itf IsNot Nothing Then Exit For
        Next
        If itf Is Nothing Then
            Dim c As IBusinessObjectCollection = CALNENIX.Global.GetCollection(org, unit, Nothing, name)
            If c Is Nothing Then Throw New ArgumentException("no interface or collection named " & name)
            Return c
        End If
        Dim type As Type = CALNENIX.[Global].App.GetAPITypeForInterface(itf)
        If type Is Nothing Then Throw New ArgumentException("no class registered for " & itf.FullName)
        Return Activator.CreateInstance(type, New Object() {org, unit})
    End Function

    Private Function Pairs(ByVal args As List(Of String), ByVal start As Integer) As List(Of KeyValuePair(Of String, String))
        Dim list As New List(Of KeyValuePair(Of String, String))
        For Each s As String In args.Skip(start)
            Dim kv As String() = s.Split(New Char() {"="c}, 2)
            If kv.Length < 2 Then Throw New ArgumentException("expected NAME=VALUE, got " & s)
            list.Add(New KeyValuePair(Of String, String)(kv(0), kv(1)))
        Next
        Return list
    End Function

    Private Function ToType(ByVal value As String, ByVal type As Type) As Object
        If type Is GetType(String) OrElse type Is GetType(Object) Then Return value
        Return Convert.ChangeType(value, type, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The collection's own Fill whose parameters are exactly these keys; else a filter on them.</summary>
    Private Sub Fill(ByVal coll As Object, ByVal keys As List(Of KeyValuePair(Of String, String)))
        For Each m As MethodInfo In coll.GetType().GetMethods().Where(Function(x) x.Name = "Fill")
            Dim ps As ParameterInfo() = m.GetParameters()
            If ps.Length <> keys.Count OrElse ps.Length = 0 Then Continue For
            Dim values(ps.Length - 1) As Object
            Dim ok As Boolean = True
            For n As Integer = 0 To ps.Length - 1
                Dim name As String = ps(n).Name
                Dim k As Integer = keys.FindIndex(Function(kv) String.Equals(kv.Key, name, StringComparison.OrdinalIgnoreCase))
                If k < 0 Then ok = False : Exit For
                values(n) = ToType(keys(k).Value, ps(n).ParameterType)
            Next
            If ok Then m.Invoke(coll, values) : Return
        Next
        coll.Filter.Reset()
        For Each kv As KeyValuePair(Of String, String) In keys
            coll.Filter.Add(kv.Key, kv.Value)
        Next
        coll.Fill()
    End Sub

    ''' <summary>Item N as the collection hands it out (Nothing for an index it has no item at).</summary>
    Private Function ItemAt(ByVal coll As Object, ByVal index As String) As Object
        Dim item As Object = coll(CInt(index))
        If item Is Nothing Then Throw New ArgumentException("no row " & index & " (the list has " & coll.Count & ")")
        Return item
    End Function

    ''' <summary>Sets each property through the item's own setter (a code as text through its ...String property).</summary>
    Private Sub SetAll(ByVal item As Object, ByVal values As List(Of KeyValuePair(Of String, String)))
        For Each kv As KeyValuePair(Of String, String) In values
            Dim p As Reflection.PropertyInfo = item.GetType().GetProperty(kv.Key, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing OrElse Not p.CanWrite Then
                CType(item, IBusinessObject).Setter(kv.Key, kv.Value)
            Else
                p.SetValue(item, ToType(kv.Value, p.PropertyType), Nothing)
            End If
        Next
    End Sub

    Private Sub Print(ByVal coll As Object, ByVal show As String(), ByVal out As IO.TextWriter)
        Dim n As Integer = 0
        For Each item As Object In CType(coll, IEnumerable)
            Dim names As IEnumerable(Of String) = If(show, ItemProperties(item))
            out.WriteLine("[" & n & "] " & String.Join("; ", names.Select(Function(s) s & "=" & Text(item, s))))
            n += 1
        Next
    End Sub

    ''' <summary>The value properties of the interfaces the item implements (its 001 item interface).</summary>
    Private Function ItemProperties(ByVal item As Object) As IEnumerable(Of String)
        Return item.GetType().GetInterfaces().Where(Function(t) t IsNot GetType(IBusinessObject)) _
            .SelectMany(Function(t) t.GetProperties()) _
            .Where(Function(p) Not GetType(IBusinessObjectCollection).IsAssignableFrom(p.PropertyType) AndAlso Not p.Name.EndsWith("String")) _
            .Select(Function(p) p.Name).Distinct()
    End Function

    Private Function Text(ByVal item As Object, ByVal name As String) As String
        Dim p As Reflection.PropertyInfo = item.GetType().GetProperty(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        Dim v As Object = If(p Is Nothing, CType(item, IBusinessObject).Getter(name), p.GetValue(item, Nothing))
        If TypeOf v Is ICode Then Return CType(v, ICode).Code
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd")
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module

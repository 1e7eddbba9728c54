' Stand-in: the platform's application object (CALNENIX.Global / App). One registry: for an interface
' or a class name it hands out the most derived non-abstract class found in the loaded assemblies (the
' user layer CALNENIX.API.User included), so a user class takes the place of the standard one.
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace CALNENIX

    Public Module [Global]

        Public ReadOnly Property App As New APIApplication

        Public Function GetCollection(ByVal OrgId As String, ByVal OrgUnitId As String, ByVal [Namespace] As NamespaceEnum, ByVal CollectionName As String) As IBusinessObjectCollection
            Return App.GetCollection(OrgId, OrgUnitId, [Namespace], CollectionName)
        End Function

    End Module

    Partial Public Class APIApplication

        Private ReadOnly _cache As New Dictionary(Of String, Type)

        Public ReadOnly Property Codes As New AppCodes
        Private _types As List(Of Type)

        ''' <summary>Every non-abstract class of the loaded assemblies (loading the user layer when it is there).</summary>
        Private ReadOnly Property Types As List(Of Type)
            Get
                If _types Is Nothing Then
                    Try
                        Assembly.Load("CALNENIX.API.User")
                    Catch ex As IO.FileNotFoundException
                    End Try
                    _types = New List(Of Type)
                    For Each a As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                        If a.IsDynamic Then Continue For
                        Dim ts As Type()
                        Try
                            ts = a.GetTypes()
                        Catch ex As ReflectionTypeLoadException
                            ts = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
                        End Try
                        _types.AddRange(ts.Where(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso Not t.IsGenericTypeDefinition))
                    Next
                End If
                Return _types
            End Get
        End Property

        ''' <summary>The most derived of the candidates (the deepest in its inheritance chain).</summary>
        Private Shared Function MostDerived(ByVal candidates As IEnumerable(Of Type)) As Type
            Dim best As Type = Nothing, bestDepth As Integer = -1
            For Each t As Type In candidates
                Dim d As Integer = 0, b As Type = t
                Do While b IsNot Nothing
                    d += 1 : b = b.BaseType
                Loop
                If d > bestDepth Then best = t : bestDepth = d
            Next
            Return best
        End Function

        Private Function Lookup(ByVal key As String, ByVal find As Func(Of Type, Boolean)) As Type
            SyncLock _cache
                Dim t As Type = Nothing
                If Not _cache.TryGetValue(key, t) Then
                    t = MostDerived(Types.Where(find))
                    _cache(key) = t
                End If
                Return t
            End SyncLock
        End Function

        Public Function GetAPITypeForInterface(ByVal [Interface] As Type) As Type
            If [Interface] Is Nothing Then Return Nothing
            Return Lookup("I:" & [Interface].AssemblyQualifiedName, Function(t) [Interface].IsAssignableFrom(t))
        End Function

        ''' <summary>The most derived class that is, or inherits, the class of this full name.</summary>
        Public Function GetAPITypeForClass(ByVal fullName As String) As Type
            Return Lookup("C:" & fullName, Function(t)
                                              Dim b As Type = t
                                              Do While b IsNot Nothing
                                                  If b.FullName = fullName Then Return True
                                                  b = b.BaseType
                                              Loop
                                              Return False
                                          End Function)
        End Function

        ''' <summary>The item class of a generated collection: the generated class named like the
        ''' collection's singular (X for Xs / Xes / XList, Y for Yies), as registered.</summary>
        Public Function GetItemTypeForCollection(ByVal collectionType As Type) As Type
            Dim g As Type = collectionType
            Do While g IsNot Nothing AndAlso Not (g.Namespace & ".").StartsWith("CALNENIX.API.Generated.")
                g = g.BaseType
            Loop
            If g Is Nothing Then Return Nothing
            Dim n As String = g.Name, names As New List(Of String)
            If n.EndsWith("List") Then names.Add(n.Substring(0, n.Length - 4))
            If n.EndsWith("ies") Then names.Add(n.Substring(0, n.Length - 3) & "y")
            If n.EndsWith("es") Then names.Add(n.Substring(0, n.Length - 2))
            If n.EndsWith("s") Then names.Add(n.Substring(0, n.Length - 1))
            For Each s As String In names
                Dim t As Type = GetAPITypeForClass(g.Namespace & "." & s)
                If t IsNot Nothing AndAlso GetType(BusinessObject).IsAssignableFrom(t) Then Return t
            Next
            Return Nothing
        End Function

        ''' <summary>A new collection of the most derived class named CollectionName.</summary>
        Public Function GetCollection(ByVal OrgId As String, ByVal OrgUnitId As String, ByVal [Namespace] As NamespaceEnum, ByVal CollectionName As String) As IBusinessObjectCollection
            Dim t As Type = Lookup("N:" & CollectionName, Function(c) c.Name = CollectionName AndAlso GetType(BusinessObjectCollection).IsAssignableFrom(c))
            If t Is Nothing Then Return Nothing
            Dim found As Type = GetAPITypeForClass(t.FullName)
            Return CType(Activator.CreateInstance(found, New Object() {OrgId, OrgUnitId}), IBusinessObjectCollection)
        End Function

    End Class

End Namespace

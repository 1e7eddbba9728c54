' Stand-in: the platform's code objects (CALNENIX.API.Core). A code property's valid codes come from
' the code tables of the stand-in database: APP_CODE (SUBSYSTEM, TYPE, CODE, DESCRIPTION) and, for a
' dependent list, APP_SUBCODE (SUBSYSTEM, TYPE, CODE, SUBCODE, DESCRIPTION) filtered by the parent code.
Imports System.Data

Namespace CALNENIX.API.Core

    Public Interface ICode
        Property Code As String
        ReadOnly Property Description As String
        ''' <summary>The valid codes of this property.</summary>
        ReadOnly Property List As ICodeList
    End Interface

    Public Interface ICodeList
        Inherits IEnumerable
        ''' <summary>The member with this code, or Nothing when the code is not in the list.</summary>
        Default ReadOnly Property Item(ByVal code As String) As ICodeListMember
        ReadOnly Property Count As Integer
    End Interface

    Public Interface ICodeListMember
        ReadOnly Property Code As String
        ReadOnly Property Description As String
        Function ToCodeObject() As ICode
    End Interface

    ''' <summary>A code held by one property of one item: the code and the list it is chosen from.</summary>
    <Serializable()> Public Class AppCode
        Implements ICode
        Private ReadOnly _list As CodeList

        Public Sub New(ByVal list As CodeList, ByVal code As String)
            _list = list
            Me.Code = If(code, "")
        End Sub

        Public Property Code As String Implements ICode.Code

        Public ReadOnly Property Description As String Implements ICode.Description
            Get
                Dim m As ICodeListMember = If(_list Is Nothing, Nothing, _list(Code))
                Return If(m Is Nothing, "", m.Description)
            End Get
        End Property

        Public ReadOnly Property List As ICodeList Implements ICode.List
            Get
                Return _list
            End Get
        End Property

        Public Overridable Function ToCodeObject() As ICode
            Return Me
        End Function

        Public Overrides Function ToString() As String
            Return Code
        End Function
    End Class

    <Serializable()> Public Class AppSubcode
        Inherits AppCode
        Public Sub New(ByVal list As CodeList, ByVal code As String)
            MyBase.New(list, code)
        End Sub
    End Class

    ''' <summary>Code kinds that name their list by type (LANGUAGE, STATE, CURRENCY) in APP_CODE.</summary>
    <Serializable()> Public Class AppLanguage
        Inherits AppCode
        Public Sub New(ByVal list As CodeList, ByVal code As String)
            MyBase.New(list, code)
        End Sub
    End Class

    <Serializable()> Public Class StateCode
        Inherits AppCode
        Public Sub New(ByVal list As CodeList, ByVal code As String)
            MyBase.New(list, code)
        End Sub
    End Class

    <Serializable()> Public Class CurrencyCode
        Inherits AppCode
        Public Sub New(ByVal list As CodeList, ByVal code As String)
            MyBase.New(list, code)
        End Sub
    End Class

    ''' <summary>The code lists of the application by type name (App.Codes("Language")).</summary>
    Public Class AppCodes
        Default Public ReadOnly Property Item(ByVal type As String) As ICode
            Get
                Return New AppCode(New CodeList(Nothing, type, Nothing, False), "")
            End Get
        End Property
    End Class

    ''' <summary>A member of a code list is itself a code of that list.</summary>
    <Serializable()> Public Class CodeListMember
        Inherits AppCode
        Implements ICodeListMember
        Private ReadOnly _list As CodeList
        Private ReadOnly _description As String
        Public Sub New(ByVal list As CodeList, ByVal code As String, ByVal description As String)
            MyBase.New(list, code)
            _list = list : _description = description
        End Sub
        Private ReadOnly Property MemberCode As String Implements ICodeListMember.Code
            Get
                Return Code
            End Get
        End Property
        Private ReadOnly Property MemberDescription As String Implements ICodeListMember.Description
            Get
                Return _description
            End Get
        End Property
        Public Overrides Function ToCodeObject() As ICode Implements ICodeListMember.ToCodeObject
            If _list.IsSubcodeList Then Return New AppSubcode(_list, Code)
            Return New AppCode(_list, Code)
        End Function
    End Class

    ''' <summary>The codes of one subsystem and type (and, for sub-codes, one parent code), read from the database.</summary>
    <Serializable()> Public Class CodeList
        Implements ICodeList
        Private ReadOnly _members As New List(Of ICodeListMember)
        Public ReadOnly Property IsSubcodeList As Boolean

        Public Sub New(ByVal subsystem As String, ByVal type As String, ByVal parentCode As String, ByVal subcodes As Boolean)
            IsSubcodeList = subcodes
            Dim t As DataTable = StandIn.Database.Data.Tables(If(subcodes, "APP_SUBCODE", "APP_CODE"))
            If t Is Nothing Then Return
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If Not Same(r, "SUBSYSTEM", subsystem) OrElse Not Same(r, "TYPE", type) Then Continue For
                If subcodes AndAlso Not Same(r, "CODE", parentCode) Then Continue For
                _members.Add(New CodeListMember(Me, CStr(r(If(subcodes, "SUBCODE", "CODE"))),
                    If(t.Columns.Contains("DESCRIPTION") AndAlso Not r.IsNull("DESCRIPTION"), CStr(r("DESCRIPTION")), "")))
            Next
        End Sub

        Private Shared Function Same(ByVal r As DataRow, ByVal column As String, ByVal value As String) As Boolean
            If value Is Nothing Then Return True
            Return r.Table.Columns.Contains(column) AndAlso String.Equals(Convert.ToString(r(column)), value, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The list a code property of an item chooses from: Subsystem and Type parameters, and a
        ''' Code parameter (for a sub-code) whose value or column gives the parent code.</summary>
        Public Shared Function ForProperty(ByVal item As BusinessObject, ByVal info As CodePropertyInfo) As CodeList
            Dim subsystem As String = Nothing, type As String = Nothing, parent As String = Nothing
            Dim subcodes As Boolean = False
            For Each p As CodeParameter In info.Parameters
                Dim v As String = p.Value
                If p.IsColumn Then v = Convert.ToString(item.ColumnValue(p.Value))
                Select Case p.Name.ToUpperInvariant()
                    Case "SUBSYSTEM" : subsystem = v
                    Case "TYPE" : type = v
                    Case "CODE" : parent = v : subcodes = True
                End Select
            Next
            ' a kind that names its list by type (StateCode: STATE, AppLanguage: LANGUAGE, CurrencyCode: CURRENCY)
            If type Is Nothing AndAlso info.Type IsNot Nothing Then
                If GetType(StateCode).IsAssignableFrom(info.Type) Then type = "STATE"
                If GetType(AppLanguage).IsAssignableFrom(info.Type) Then type = "LANGUAGE"
                If GetType(CurrencyCode).IsAssignableFrom(info.Type) Then type = "CURRENCY"
            End If
            Return New CodeList(subsystem, type, parent, subcodes)
        End Function

        Default Public ReadOnly Property Item(ByVal code As String) As ICodeListMember Implements ICodeList.Item
            Get
                Return _members.Find(Function(m) String.Equals(m.Code, code, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements ICodeList.Count
            Get
                Return _members.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _members.GetEnumerator()
        End Function
    End Class

End Namespace

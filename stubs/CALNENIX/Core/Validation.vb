' Stand-in: the platform's validation (CALNENIX.API.Core.Validation). On save every new or changed
' item is checked against the rules its schema's property infos set (required, max length, range) and
' the database's: a non-null column of its table is required.

Namespace CALNENIX.API.Core.Validation

    Public Interface IIssue
        ReadOnly Property Key As String
        ReadOnly Property Message As String
        ReadOnly Property Severity As IssueSeverityEnum
    End Interface

    <Serializable()> Public Class Issue
        Implements IIssue
        Public Sub New(ByVal key As String, ByVal message As String, ByVal severity As IssueSeverityEnum)
            Me.Key = key : Me.Message = message : Me.Severity = severity
        End Sub
        Public ReadOnly Property Key As String Implements IIssue.Key
        Public ReadOnly Property Message As String Implements IIssue.Message
        Public ReadOnly Property Severity As IssueSeverityEnum Implements IIssue.Severity
        Public Overrides Function ToString() As String
            Return Message
        End Function
    End Class

    <Serializable()> Partial Public Class IssuesCollection
        Inherits System.Collections.ObjectModel.Collection(Of IIssue)

        Public ReadOnly Property ErrorCount As Integer
            Get
                Return Me.Where(Function(i) i.Severity = IssueSeverityEnum.Error OrElse i.Severity = IssueSeverityEnum.Critical OrElse i.Severity = IssueSeverityEnum.Stop).Count()
            End Get
        End Property
    End Class

End Namespace

Namespace CALNENIX.API.Core

    Friend NotInheritable Class Validator
        Private Sub New()
        End Sub

        ''' <summary>A property is required where its info says so or where its database column is non-null.</summary>
        Public Shared Sub Check(ByVal item As BusinessObject, ByVal issues As Validation.IssuesCollection)
            Dim notNull As List(Of System.Data.DataColumn) = item.Row.Table.Columns.Cast(Of System.Data.DataColumn)().Where(Function(c) Not c.AllowDBNull).ToList()
            For Each p As IPropertyInfo In item.Schema.PropertyInfoList
                If TypeOf p Is ListPropertyInfo Then Continue For
                Dim column As String = item.ColumnFor(p.Name)
                Dim required As Boolean = notNull.RemoveAll(Function(c) String.Equals(c.ColumnName, column, StringComparison.OrdinalIgnoreCase)) > 0 OrElse p.IsRequired
                Dim v As Object = item.ColumnValue(column)
                If IsEmpty(v) Then
                    If required AndAlso Not p.IsAutoNumbered Then Add(issues, p, p.Name & " is required.")
                    Continue For
                End If
                If p.MaxLength > 0 AndAlso TypeOf v Is String AndAlso CStr(v).Length > p.MaxLength Then
                    Add(issues, p, p.Name & " is longer than " & p.MaxLength & " characters.")
                End If
                If (p.MinValue IsNot Nothing AndAlso Compare(v, p.MinValue) < 0) OrElse (p.MaxValue IsNot Nothing AndAlso Compare(v, p.MaxValue) > 0) Then
                    Add(issues, p, p.Name & " is outside " & Convert.ToString(p.MinValue) & " .. " & Convert.ToString(p.MaxValue) & ".")
                End If
            Next
            For Each c As System.Data.DataColumn In notNull
                If IsEmpty(item.ColumnValue(c.ColumnName)) Then issues.Add(New Validation.Issue(c.ColumnName, c.ColumnName & " is required.", Validation.IssueSeverityEnum.Error))
            Next
        End Sub

        Private Shared Function IsEmpty(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v).Trim() = "")
        End Function

        Private Shared Function Compare(ByVal v As Object, ByVal bound As Object) As Integer
            If TypeOf v Is Date OrElse TypeOf bound Is Date Then Return Date.Compare(Convert.ToDateTime(v), Convert.ToDateTime(bound))
            If TypeOf v Is String Then Return 0
            Return Decimal.Compare(Convert.ToDecimal(v), Convert.ToDecimal(bound))
        End Function

        Private Shared Sub Add(ByVal issues As Validation.IssuesCollection, ByVal p As IPropertyInfo, ByVal message As String)
            issues.Add(New Validation.Issue(p.Name, message, Validation.IssueSeverityEnum.Error))
        End Sub
    End Class

End Namespace

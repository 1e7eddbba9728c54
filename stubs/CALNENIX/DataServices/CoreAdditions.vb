' Stand-in: members of the core business-object types that the data services call beyond what the
' user layer needs (added to the core's partial types).
Imports System.Data
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core

    Partial Public Interface IBusinessObject
        Function GetPropertyValue(ByVal name As String) As Object
        Sub SetPropertyValue(ByVal name As String, ByVal value As Object)
        Sub SetPropertyValue(ByVal info As IPropertyInfo, ByVal value As Object, ByVal flags As ValuePropogationFlags)
        ReadOnly Property Schema As ISchema
    End Interface

    Partial Public Class BusinessObject
        Private Function IBusinessObject_GetPropertyValue(ByVal name As String) As Object Implements IBusinessObject.GetPropertyValue
            Return StandIn.ObjectSupport.ConvertTo(Of Object)(Getter(StandIn.ObjectSupport.ColumnName(name)))
        End Function
        Private Sub IBusinessObject_SetPropertyValue(ByVal name As String, ByVal value As Object) Implements IBusinessObject.SetPropertyValue
            StandIn.ObjectSupport.SetValue(Me, name, value)
        End Sub
        Private Sub IBusinessObject_SetPropertyValue(ByVal info As IPropertyInfo, ByVal value As Object, ByVal flags As ValuePropogationFlags) Implements IBusinessObject.SetPropertyValue
            StandIn.ObjectSupport.SetValue(Me, info.Name, value)
        End Sub
        Private ReadOnly Property IBusinessObject_Schema As ISchema Implements IBusinessObject.Schema
            Get
                Return Schema
            End Get
        End Property
    End Class

    Partial Public Interface IBusinessObjectCollection
        Default ReadOnly Property Item(ByVal index As Integer) As IBusinessObject
        ReadOnly Property Name As String
        ''' <summary>The operator recorded as adding or changing the rows on save.</summary>
        Property AddModOperatorAlias As String
        Function AddNew() As IBusinessObject
        Function FindObject(ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject
        Sub Remove(ByVal item As IBusinessObject)
        ''' <summary>Records that the collection is meant for reading only.</summary>
        Sub SetCollectionReadOnly()
    End Interface

    Partial Public Class BusinessObjectCollection
        Private ReadOnly Property IBusinessObjectCollection_Item(ByVal index As Integer) As IBusinessObject Implements IBusinessObjectCollection.Item
            Get
                Return Item(index)
            End Get
        End Property
        Private ReadOnly Property IBusinessObjectCollection_Name As String Implements IBusinessObjectCollection.Name
            Get
                Return Name
            End Get
        End Property
        Private Property IBusinessObjectCollection_AddModOperatorAlias As String Implements IBusinessObjectCollection.AddModOperatorAlias
            Get
                Return StandIn.ObjectSupport.Extra(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(value As String)
                StandIn.ObjectSupport.SetExtra(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Function IBusinessObjectCollection_AddNew() As IBusinessObject Implements IBusinessObjectCollection.AddNew
            Return StandIn.ObjectSupport.AddNew(Me)
        End Function
        Private Function IBusinessObjectCollection_FindObject(ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject Implements IBusinessObjectCollection.FindObject
            Return StandIn.ObjectSupport.FindObject(Me, name, value)
        End Function
        Private Sub IBusinessObjectCollection_Remove(ByVal item As IBusinessObject) Implements IBusinessObjectCollection.Remove
            Remove(item)
        End Sub
        Private Sub IBusinessObjectCollection_SetCollectionReadOnly() Implements IBusinessObjectCollection.SetCollectionReadOnly
            StandIn.ObjectSupport.SetExtra(Me, "ReadOnly", True)
        End Sub
    End Class

    Partial Public Class Filter
        ''' <summary>A condition with an operator: equality conditions select rows on Fill; IsNull and
        ''' IsEmpty select rows without a value.</summary>
        Public Sub Add(ByVal name As String, ByVal queryOperator As QueryOperatorEnum, ByVal value As Object)
            If queryOperator.ToString().StartsWith("IsNull") OrElse queryOperator.ToString().StartsWith("IsEmpty") Then value = Nothing
            Add(name, value)
        End Sub
        ''' <summary>A condition given as SQL text: kept as given (the stand-in database does not run SQL).</summary>
        Public Sub Add(ByVal item As FilterItem)
            If String.IsNullOrEmpty(item.Name) Then SqlConditions.Add(item.Sql) Else Items.Add(item)
        End Sub
        Public ReadOnly Property SqlConditions As New List(Of String)
        ''' <summary>The conditions as SQL text (for messages).</summary>
        Public Function SQL() As String
            Return String.Join(" AND ", Items.Select(Function(i) i.Name & " = " & Global.CALNENIX.Common.Functions.QuoteString(i.Value)).Concat(SqlConditions))
        End Function
    End Class

    Partial Public Class FilterItem
        Public Sub New()
        End Sub
        ''' <summary>A condition given as SQL text.</summary>
        Public Sub New(ByVal sql As String)
            Me.Sql = sql
        End Sub
        Public Property Sql As String
    End Class

    ''' <summary>A code given by its value alone.</summary>
    <Serializable()> Public Class Code
        Implements ICode
        Public Sub New(ByVal code As String)
            Me.Code = code
        End Sub
        Public Property Code As String Implements ICode.Code
        Public ReadOnly Property Description As String Implements ICode.Description
            Get
                Return ""
            End Get
        End Property
        Public ReadOnly Property List As ICodeList Implements ICode.List
            Get
                Return Nothing
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Code
        End Function
    End Class

    Partial Public Interface ICodeList
        Function Contains(ByVal code As String) As Boolean
    End Interface

    Partial Public Class CodeList
        Private Function ICodeList_Contains(ByVal code As String) As Boolean Implements ICodeList.Contains
            Return Item(code) IsNot Nothing
        End Function
    End Class

    ''' <summary>When a property may not be written.</summary>
    <Serializable()> Public Class ReadOnlyFlags
        Public Property OnInsert As Boolean
        Public Property OnUpdate As Boolean
    End Class

    Partial Public Interface IPropertyInfo
        ReadOnly Property IsReadOnly As ReadOnlyFlags
    End Interface

    Partial Public Class PropertyInfo
        Private ReadOnly _isReadOnly As New ReadOnlyFlags
        Private ReadOnly Property IPropertyInfo_IsReadOnly As ReadOnlyFlags Implements IPropertyInfo.IsReadOnly
            Get
                Return _isReadOnly
            End Get
        End Property
    End Class

End Namespace

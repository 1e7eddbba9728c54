' Stand-in: members of the core business-object types that the data services call beyond what the
' user layer needs (added to the core's partial types).
Imports System.Data
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core

    Partial Public Interface IBusinessObject
        Function GetPropertyValue(ByVal name As String) As Object
        Sub SetPropertyValue(ByVal name As String, ByVal value As Object)
        ReadOnly Property Schema As ISchema
    End Interface

    Partial Public Class BusinessObject
        Private Function IBusinessObject_GetPropertyValue(ByVal name As String) As Object Implements IBusinessObject.GetPropertyValue
            Return StandIn.ObjectSupport.ConvertTo(Of Object)(Getter(StandIn.ObjectSupport.ColumnName(name)))
        End Function
        Private Sub IBusinessObject_SetPropertyValue(ByVal name As String, ByVal value As Object) Implements IBusinessObject.SetPropertyValue
            StandIn.ObjectSupport.SetValue(Me, name, value)
        End Sub
        Private ReadOnly Property IBusinessObject_Schema As ISchema Implements IBusinessObject.Schema
            Get
                Return Schema
            End Get
        End Property
    End Class

    Partial Public Interface IBusinessObjectCollection
        ReadOnly Property Name As String
        ''' <summary>The operator recorded as adding or changing the rows on save.</summary>
        Property AddModOperatorAlias As String
        Function AddNew() As IBusinessObject
        Function FindObject(ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject
        Sub Remove(ByVal item As IBusinessObject)
    End Interface

    Partial Public Class BusinessObjectCollection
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
    End Class

    Partial Public Class Filter
        ''' <summary>A condition with an operator: equality conditions select rows on Fill; IsNull and
        ''' IsEmpty select rows without a value.</summary>
        Public Sub Add(ByVal name As String, ByVal queryOperator As QueryOperatorEnum, ByVal value As Object)
            If queryOperator.ToString().StartsWith("IsNull") OrElse queryOperator.ToString().StartsWith("IsEmpty") Then value = Nothing
            Add(name, value)
        End Sub
        ''' <summary>The conditions as SQL text (for messages).</summary>
        Public Function SQL() As String
            Return String.Join(" AND ", Items.Select(Function(i) i.Name & " = " & Global.CALNENIX.Common.Functions.QuoteString(i.Value)))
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

    Partial Public Interface IPropertyInfo
        Property IsReadOnly As Boolean
    End Interface

    Partial Public Class PropertyInfo
        Private _isReadOnly As Boolean
        Private Property IPropertyInfo_IsReadOnly As Boolean Implements IPropertyInfo.IsReadOnly
            Get
                Return _isReadOnly
            End Get
            Set(value As Boolean)
                _isReadOnly = value
            End Set
        End Property
    End Class

End Namespace

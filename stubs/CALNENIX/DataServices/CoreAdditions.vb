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
        ReadOnly Property IsNewObjectFlag As Boolean
        ''' <summary>The item's key values joined by '|'.</summary>
        ReadOnly Property UniqueKey As String
        ''' <summary>Whether a property of this item may not be written.</summary>
        Property [ReadOnly](ByVal name As String) As Boolean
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
        Private ReadOnly Property IBusinessObject_IsNewObjectFlag As Boolean Implements IBusinessObject.IsNewObjectFlag
            Get
                Return StandIn.ObjectSupport.IsNew(Me)
            End Get
        End Property
        Private ReadOnly Property IBusinessObject_UniqueKey As String Implements IBusinessObject.UniqueKey
            Get
                If Row Is Nothing Then Return ""
                Return String.Join("|", StandIn.ObjectSupport.KeyColumns(Row.Table.TableName).Select(Function(k) Convert.ToString(ColumnValue(k))))
            End Get
        End Property
        Private Property IBusinessObject_ReadOnly(ByVal name As String) As Boolean Implements IBusinessObject.ReadOnly
            Get
                Return StandIn.ObjectSupport.Extra(Of Boolean)(Me, StandIn.ObjectSupport.Key("ReadOnly", name))
            End Get
            Set(value As Boolean)
                StandIn.ObjectSupport.SetExtra(Me, StandIn.ObjectSupport.Key("ReadOnly", name), value)
            End Set
        End Property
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
        ''' <summary>Fill with the collection's filter (the options only tune the platform's loading).</summary>
        Sub Fill(ByVal fillChildren As Boolean, ByVal fillIndexOnly As Boolean, Optional ByVal refreshData As Boolean = False)
        Function FindObject(ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject
        Sub Remove(ByVal item As IBusinessObject)
        ''' <summary>Records that the collection is meant for reading only.</summary>
        Sub SetCollectionReadOnly()
        Sub RemoveAt(ByVal index As Integer)
        ''' <summary>Whether the collection holds its rows; setting False makes the next read fill it again.</summary>
        Property IsFilled As Boolean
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
        Private Sub IBusinessObjectCollection_Fill(ByVal fillChildren As Boolean, ByVal fillIndexOnly As Boolean, Optional ByVal refreshData As Boolean = False) Implements IBusinessObjectCollection.Fill
            Fill()
        End Sub
        Private Function IBusinessObjectCollection_AddNew() As IBusinessObject Implements IBusinessObjectCollection.AddNew
            Return StandIn.ObjectSupport.AddNew(Me)
        End Function
        Private Function IBusinessObjectCollection_FindObject(ByVal name As Object, Optional ByVal value As Object = Nothing) As IBusinessObject Implements IBusinessObjectCollection.FindObject
            Return StandIn.ObjectSupport.FindObject(Me, name, value)
        End Function
        Private Sub IBusinessObjectCollection_Remove(ByVal item As IBusinessObject) Implements IBusinessObjectCollection.Remove
            Remove(item)
        End Sub
        Private Sub IBusinessObjectCollection_RemoveAt(ByVal index As Integer) Implements IBusinessObjectCollection.RemoveAt
            Remove(Item(index))
        End Sub
        Private Property IBusinessObjectCollection_IsFilled As Boolean Implements IBusinessObjectCollection.IsFilled
            Get
                Return StandIn.ObjectSupport.Extra(Of Boolean)(Me, "IsFilled")
            End Get
            Set(value As Boolean)
                StandIn.ObjectSupport.SetExtra(Me, "IsFilled", value)
                If Not value Then Fill()
            End Set
        End Property
        Private Sub IBusinessObjectCollection_SetCollectionReadOnly() Implements IBusinessObjectCollection.SetCollectionReadOnly
            StandIn.ObjectSupport.SetExtra(Me, "ReadOnly", True)
        End Sub
    End Class

    Partial Public Class Filter
        ''' <summary>A condition with an operator: equality conditions select rows on Fill; IsNull and
        ''' IsEmpty select rows without a value; IsIn rows with one of the comma-separated values.</summary>
        Public Sub Add(ByVal name As String, ByVal queryOperator As QueryOperatorEnum, ByVal value As Object)
            If queryOperator.ToString().StartsWith("IsNull") OrElse queryOperator.ToString().StartsWith("IsEmpty") Then value = Nothing
            If queryOperator = QueryOperatorEnum.IsIn Then value = Convert.ToString(value).Split(","c).Select(Function(v) v.Trim()).ToArray()
            Add(name, value)
        End Sub
        ''' <summary>A condition given as SQL text: Fill keeps the rows that meet it (RequestAnswer.SqlRows).</summary>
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

    Partial Public Interface ICode
        ''' <summary>Whether the code is to be checked against its list.</summary>
        Property ValidateCode As Boolean
    End Interface

    Partial Public Class AppCode
        Private _validateCode As Boolean = True
        Private Property ICode_ValidateCode As Boolean Implements ICode.ValidateCode
            Get
                Return _validateCode
            End Get
            Set(value As Boolean)
                _validateCode = value
            End Set
        End Property
    End Class

    ''' <summary>An item's child lists by name: the collection of the item's property of that name.</summary>
    Public Class ChildCollections
        Private ReadOnly _owner As BusinessObject
        Public Sub New(ByVal owner As BusinessObject)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(ByVal name As String) As IBusinessObjectCollection
            Get
                Return StandIn.ObjectSupport.ChildrenByName(_owner, name)
            End Get
        End Property
    End Class

    ''' <summary>One code of a list: its code and description.</summary>
    <Serializable()> Public Class CodeEntry
        Public Property Code As String
        Public Property Description As String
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
        Public Property ValidateCode As Boolean = True Implements ICode.ValidateCode
        Public Overrides Function ToString() As String
            Return Code
        End Function
    End Class

    Partial Public Interface ICodeList
        Default ReadOnly Property Item(ByVal index As Integer) As ICodeListMember
        Function Contains(ByVal code As String) As Boolean
        ''' <summary>The code of the list's first member ("" for an empty list).</summary>
        ReadOnly Property DefaultCode As String
    End Interface

    Partial Public Class CodeList
        Private ReadOnly Property ICodeList_ItemAt(ByVal index As Integer) As ICodeListMember Implements ICodeList.Item
            Get
                Return Me.Cast(Of ICodeListMember)().ElementAt(index)
            End Get
        End Property
        Private Function ICodeList_Contains(ByVal code As String) As Boolean Implements ICodeList.Contains
            Return Item(code) IsNot Nothing
        End Function
        Private ReadOnly Property ICodeList_DefaultCode As String Implements ICodeList.DefaultCode
            Get
                Dim m As ICodeListMember = Me.Cast(Of ICodeListMember)().FirstOrDefault()
                Return If(m Is Nothing, "", m.Code)
            End Get
        End Property
    End Class

    Partial Public Interface ISchema
        ''' <summary>The property info of this name (one is added when the schema lists none yet).</summary>
        Default ReadOnly Property Item(ByVal name As String) As IPropertyInfo
    End Interface

    Partial Public Class Schema
        Private ReadOnly Property ISchema_Item(ByVal name As String) As IPropertyInfo Implements ISchema.Item
            Get
                If PropertyInfoList(name) Is Nothing Then PropertyInfoList.Add(New PropertyInfo(name))
                Return PropertyInfoList(name)
            End Get
        End Property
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

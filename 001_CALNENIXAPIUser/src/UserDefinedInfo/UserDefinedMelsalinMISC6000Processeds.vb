' Typed collection of IUserDefinedMelsalinMISC6000Processed items built on
' BusinessObjectCollection and mapped to the USR_MELSALIN_MISC6000_PROCESSED table.
' InitializeClass records the list and item interfaces and their concrete types. InitializeSchema
' then builds the table schema from the list interface, so that order is required. The other
' members cast between the item interface and IBusinessObject and leave storage to the base class.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMelsalinMISC6000Processeds
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinMISC6000Processeds

    '---------------------------------------------------------------------
    ' IUserDefinedMelsalinMISC6000Processeds
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

    End Sub

    Protected Overrides Sub InitializeClass()
        ' Only an empty Name is replaced, so a name set before this runs is kept.
        If Name.Length = 0 Then
            Name = "UserDefinedMelsalinMISC6000Processeds"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedMelsalinMISC6000Processeds)
        ' The concrete types come from App.GetAPITypeForInterface, not from this class.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedMelsalinMISC6000Processed)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinMISC6000Processed Implements IUserDefinedMelsalinMISC6000Processeds.Item
        Get
            ' An index out of range yields Nothing instead of an exception. With 3 items, 0 to 2
            ' return an item, while -1 or 3 return Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinMISC6000Processed)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinMISC6000Processed) As Integer Implements IUserDefinedMelsalinMISC6000Processeds.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Count - 1 is read after the base add, so a collection holding 4 items afterwards returns
        ' 3.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinMISC6000Processed Implements IUserDefinedMelsalinMISC6000Processeds.AddNew
        ' Reads the new item back through the indexer at the index that Add returned.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedMelsalinMISC6000Processed Implements IUserDefinedMelsalinMISC6000Processeds.CreateNew
        ' CType throws InvalidCastException if the created object does not implement the item
        ' interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinMISC6000Processed)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinMISC6000Processed) Implements IUserDefinedMelsalinMISC6000Processeds.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Depends on _ListInterface having been set by InitializeClass.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_MELSALIN_MISC6000_PROCESSED"
        newSchema.TableName = "USR_MELSALIN_MISC6000_PROCESSED"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinMISC6000Processed))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' With no public shared PropertyDescriptors, own or inherited, this falls back to the
        ' component-model properties of the concrete item type. Otherwise it calls that method
        ' with no target and no arguments.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace

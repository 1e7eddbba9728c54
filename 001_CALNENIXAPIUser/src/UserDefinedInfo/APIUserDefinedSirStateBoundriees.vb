' Wraps the USR_SIR_STATE_BOUNDRIES table in a typed collection and an item type layered on the
' business-object base classes. InitializeClass fixes the list and item interfaces and resolves
' the concrete types behind them through [Global].App. InitializeSchema afterwards adds one table
' schema whose name is the list interface's full name. The collection's typed members delegate to
' the base and cast to IUserDefinedSirStateBoundries.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirStateBoundriees
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirStateBoundriees

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

        ''' <summary>
        ''' Records the interfaces and concrete types the base collection needs; the concrete types
        ''' come from [Global].App at runtime.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A name already present is left alone and only an empty Name is filled in. Name must
            ' not be Nothing, since its Length is read.
            If Name.Length = 0 Then Name = "UserDefinedSirStateBoundriees"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirStateBoundriees)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirStateBoundries)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirStateBoundries Implements IUserDefinedSirStateBoundriees.Item
            Get
                ' Both bounds are checked, so with 3 items, -1 and 3 yield Nothing while 0 to 2
                ' yield the cast item.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirStateBoundries)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns Count - 1 once the base Add has run, which is the new item's position if the
        ''' base appends. Adding to 3 items returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirStateBoundries) As Integer Implements IUserDefinedSirStateBoundriees.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirStateBoundries Implements IUserDefinedSirStateBoundriees.AddNew
            ' Builds a new item, appends it, and looks it up again by the returned index to hand
            ' back the stored instance.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirStateBoundries Implements IUserDefinedSirStateBoundriees.CreateNew
            ' An InvalidCastException results if the created object does not implement
            ' IUserDefinedSirStateBoundries.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirStateBoundries)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirStateBoundries) Implements IUserDefinedSirStateBoundriees.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' Needs _ListInterface from InitializeClass; if it were still Nothing, FullName would
            ' throw.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_STATE_BOUNDRIES"
            s.TableName = "USR_SIR_STATE_BOUNDRIES"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Works without an instance. It finds a public static PropertyDescriptors on the item
        ''' type, searching base types too, and invokes it with no target or arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirStateBoundries))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Falls back here when no such static method exists on the item type.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Has no members of its own. All constructors forward to BusinessObject, and the one taking
    ''' only a container passes Nothing for the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirStateBoundries
        Inherits BusinessObject
        Implements IUserDefinedSirStateBoundries

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region
    End Class
End Namespace

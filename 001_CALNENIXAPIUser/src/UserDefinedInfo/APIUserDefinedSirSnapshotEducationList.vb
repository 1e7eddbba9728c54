' Provides a typed collection and an item type for rows of the USR_SIR_SNAPSHOT_EDUCATION table,
' both built on the shared business-object bases. InitializeClass stores the list and item
' interfaces along with the concrete types [Global].App resolves for them. InitializeSchema then
' registers one table schema named after the list interface. The typed Item, Add, AddNew,
' CreateNew and Remove members wrap the base members and cast to the item interface.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirSnapshotEducationList
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirSnapshotEducationList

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
        ''' Supplies the type metadata the base collection works from, with each interface paired
        ''' with its concrete type from [Global].App.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Only an empty Name gets the default, so a name that is already set survives. Name
            ' must not be Nothing, since Length is read on it.
            If Name.Length = 0 Then Name = "UserDefinedSirSnapshotEducationList"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirSnapshotEducationList)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirSnapshotEducation)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotEducation Implements IUserDefinedSirSnapshotEducationList.Item
            Get
                ' Out-of-range indexes give Nothing rather than an exception. For example, with 2
                ' items, index 1 returns an item and index 2 returns Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotEducation)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' The returned index is Count - 1, read after the base Add, which matches the new item
        ''' when the base appends. A list of 4 returns 4.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirSnapshotEducation) As Integer Implements IUserDefinedSirSnapshotEducationList.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirSnapshotEducation Implements IUserDefinedSirSnapshotEducationList.AddNew
            ' The order is create, append, then fetch by the index Add returned, so the result is
            ' the object actually stored.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirSnapshotEducation Implements IUserDefinedSirSnapshotEducationList.CreateNew
            ' If the base-created object lacks the item interface, CType raises
            ' InvalidCastException.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirSnapshotEducation)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirSnapshotEducation) Implements IUserDefinedSirSnapshotEducationList.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' Depends on _ListInterface already being set by InitializeClass, because FullName on
            ' Nothing throws.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_SNAPSHOT_EDUCATION"
            s.TableName = "USR_SIR_SNAPSHOT_EDUCATION"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Callable without an instance. It resolves the item type and invokes that type's public
        ''' static PropertyDescriptors, inherited ones included, passing no target and no arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotEducation))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Used when the item type neither declares nor inherits a static
                ' PropertyDescriptors.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Declares no members. Its constructors only forward to BusinessObject, and the Container-only
    ''' overload supplies Nothing for the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirSnapshotEducation
        Inherits BusinessObject
        Implements IUserDefinedSirSnapshotEducation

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

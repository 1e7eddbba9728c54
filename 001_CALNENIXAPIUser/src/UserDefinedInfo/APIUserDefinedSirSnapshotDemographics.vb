' Gives the USR_SIR_SNAPSHOT_DEMOGRAPHIC table a typed collection and an item type, both built on
' the business-object base classes. InitializeClass records the list and item interfaces and
' resolves their concrete types through [Global].App. InitializeSchema then registers a single
' table schema named after the list interface. The typed members wrap the base calls and cast
' results to the item interface.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirSnapshotDemographics
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirSnapshotDemographics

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
        ''' Sets the metadata the base collection relies on, pairing each interface with the
        ''' concrete type that [Global].App maps it to.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' An existing Name is kept and only an empty one is replaced. Name must not be Nothing
            ' here, because its Length is read.
            If Name.Length = 0 Then Name = "UserDefinedSirSnapshotDemographics"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirSnapshotDemographics)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirSnapshotDemographic)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotDemographic Implements IUserDefinedSirSnapshotDemographics.Item
            Get
                ' With 3 items, indexes 0 to 2 return the cast item, while -1 or 3 return Nothing
                ' instead of throwing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotDemographic)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Reports Count - 1 as the new item's index, which is correct when the base appends.
        ''' Adding to 3 items returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirSnapshotDemographic) As Integer Implements IUserDefinedSirSnapshotDemographics.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirSnapshotDemographic Implements IUserDefinedSirSnapshotDemographics.AddNew
            ' Creates the item, appends it, then reads it back by the returned index, so the
            ' caller gets the instance now held in the list.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirSnapshotDemographic Implements IUserDefinedSirSnapshotDemographics.CreateNew
            ' CType throws InvalidCastException if the object the base creates does not implement
            ' the item interface.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirSnapshotDemographic)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirSnapshotDemographic) Implements IUserDefinedSirSnapshotDemographics.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' Relies on InitializeClass having set _ListInterface first, since reading FullName on
            ' Nothing would throw.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_SNAPSHOT_DEMOGRAPHIC"
            s.TableName = "USR_SIR_SNAPSHOT_DEMOGRAPHIC"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Being shared, this needs no instance. It looks up the item type's public static
        ''' PropertyDescriptors, including inherited ones through FlattenHierarchy, and invokes it
        ''' with no target and no arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotDemographic))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' This fallback applies when the item type has no such static method.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Adds no members of its own. Each constructor forwards to BusinessObject, and the
    ''' Container-only one passes Nothing as the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirSnapshotDemographic
        Inherits BusinessObject
        Implements IUserDefinedSirSnapshotDemographic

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

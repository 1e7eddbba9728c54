' Binds the USR_SIR_Term_Extension_Update_tbl table to a typed collection and an item type built
' on the business-object base classes. InitializeClass records the list and item interfaces and
' obtains their concrete types from [Global].App. InitializeSchema then registers one table schema
' named after the list interface. The typed Item, Add, AddNew, CreateNew and Remove members call
' the base and cast to IUserDefinedSirTermExtensionUpdateTbl.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirTermExtensionUpdateTbls
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirTermExtensionUpdateTbls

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
        ''' Provides the list and item interfaces the base collection needs, each paired with the
        ''' concrete type [Global].App resolves for it.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Keeps a Name that is already set and only defaults an empty one. Name must not be
            ' Nothing, as its Length is read.
            If Name.Length = 0 Then Name = "UserDefinedSirTermExtensionUpdateTbls"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirTermExtensionUpdateTbls)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirTermExtensionUpdateTbl)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirTermExtensionUpdateTbl Implements IUserDefinedSirTermExtensionUpdateTbls.Item
            Get
                ' Out-of-range indexes return Nothing rather than throwing. With 3 items, -1 and 3
                ' both give Nothing, while 0 to 2 give the cast item.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirTermExtensionUpdateTbl)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Count - 1 after the base Add is the new item's index when the base appends. For example,
        ''' adding to 3 items returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirTermExtensionUpdateTbl) As Integer Implements IUserDefinedSirTermExtensionUpdateTbls.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirTermExtensionUpdateTbl Implements IUserDefinedSirTermExtensionUpdateTbls.AddNew
            ' Runs CreateNew, Add and Item in sequence, returning the object that now sits in the
            ' collection.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirTermExtensionUpdateTbl Implements IUserDefinedSirTermExtensionUpdateTbls.CreateNew
            ' CType throws InvalidCastException if the base creates an object that does not
            ' implement IUserDefinedSirTermExtensionUpdateTbl.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirTermExtensionUpdateTbl)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirTermExtensionUpdateTbl) Implements IUserDefinedSirTermExtensionUpdateTbls.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' Depends on InitializeClass having set _ListInterface, since reading FullName on
            ' Nothing would throw.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_Term_Extension_Update_tbl"
            s.TableName = "USR_SIR_Term_Extension_Update_tbl"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Shared, so it is callable without an instance. It invokes the item type's public static
        ''' PropertyDescriptors, inherited ones included through FlattenHierarchy, with no target
        ''' and no arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirTermExtensionUpdateTbl))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Fallback for an item type lacking such a static method.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Adds no members of its own. Each constructor forwards to BusinessObject, and the
    ''' Container-only one supplies Nothing as the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirTermExtensionUpdateTbl
        Inherits BusinessObject
        Implements IUserDefinedSirTermExtensionUpdateTbl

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

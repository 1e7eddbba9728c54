' Exposes the USR_SIR_Term_ending_Update_tbl table as a typed collection and an item type on top
' of the business-object base classes. InitializeClass stores the list and item interfaces
' together with their concrete types from [Global].App. InitializeSchema then adds one table
' schema named after the list interface. Item, Add, AddNew, CreateNew and Remove call through to
' the base and cast to IUserDefinedSirTermEndingUpdateTbl.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirTermEndingUpdateTbls
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirTermEndingUpdateTbls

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
        ''' Fills the base collection's type metadata, with each interface matched to the concrete
        ''' type [Global].App returns for it.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Only an empty Name receives the class name as its default. Name must not be Nothing
            ' here, since Length is read on it.
            If Name.Length = 0 Then Name = "UserDefinedSirTermEndingUpdateTbls"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirTermEndingUpdateTbls)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirTermEndingUpdateTbl)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirTermEndingUpdateTbl Implements IUserDefinedSirTermEndingUpdateTbls.Item
            Get
                ' Guards both ends of the range. With 3 items, indexes 0 to 2 return the cast
                ' item, and -1 or 3 return Nothing rather than throwing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirTermEndingUpdateTbl)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns Count - 1 after the base Add, which is the added item's index when the base
        ''' appends. Adding to 3 items returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirTermEndingUpdateTbl) As Integer Implements IUserDefinedSirTermEndingUpdateTbls.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirTermEndingUpdateTbl Implements IUserDefinedSirTermEndingUpdateTbls.AddNew
            ' Makes a new item, appends it, then fetches it by the index Add returned, so the
            ' caller holds the stored instance.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirTermEndingUpdateTbl Implements IUserDefinedSirTermEndingUpdateTbls.CreateNew
            ' If the created object is not an IUserDefinedSirTermEndingUpdateTbl, CType throws
            ' InvalidCastException.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirTermEndingUpdateTbl)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirTermEndingUpdateTbl) Implements IUserDefinedSirTermEndingUpdateTbls.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' Relies on _ListInterface set by InitializeClass, because FullName read on Nothing
            ' would throw.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_Term_ending_Update_tbl"
            s.TableName = "USR_SIR_Term_ending_Update_tbl"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Needs no instance. It invokes the item type's public static PropertyDescriptors,
        ''' including one inherited through FlattenHierarchy, with no target and no arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirTermEndingUpdateTbl))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Reached when the item type has no such static method.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Defines no members. Its constructors pass straight to BusinessObject, and the Container-only
    ''' overload gives Nothing for the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirTermEndingUpdateTbl
        Inherits BusinessObject
        Implements IUserDefinedSirTermEndingUpdateTbl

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

' Represents the USR_SIR_Term_ending_Upload_tbl table as a typed collection and an item type over
' the business-object base classes. InitializeClass sets the list and item interfaces and resolves
' their concrete types through [Global].App. InitializeSchema then registers one table schema
' named with the list interface's full name. The typed members delegate to the base collection and
' cast results to IUserDefinedSirTermEndingUploadTbl.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirTermEndingUploadTbls
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirTermEndingUploadTbls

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
        ''' Sets the type metadata the base collection uses, pairing each interface with its
        ''' concrete type from [Global].App.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' An empty Name gets the class name, while any other Name is kept. Name must not be
            ' Nothing, because its Length is read.
            If Name.Length = 0 Then Name = "UserDefinedSirTermEndingUploadTbls"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirTermEndingUploadTbls)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirTermEndingUploadTbl)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirTermEndingUploadTbl Implements IUserDefinedSirTermEndingUploadTbls.Item
            Get
                ' Checks both bounds before casting. With 3 items, index 2 returns an item and
                ' index 3 returns Nothing instead of an exception.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirTermEndingUploadTbl)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Reports Count - 1 as the new index, valid when the base appends, so adding to 3 items
        ''' returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirTermEndingUploadTbl) As Integer Implements IUserDefinedSirTermEndingUploadTbls.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirTermEndingUploadTbl Implements IUserDefinedSirTermEndingUploadTbls.AddNew
            ' Create, append, then read back by the returned index, so the result is the instance
            ' held in the collection.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirTermEndingUploadTbl Implements IUserDefinedSirTermEndingUploadTbls.CreateNew
            ' CType raises InvalidCastException if the base-created object lacks the item
            ' interface.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirTermEndingUploadTbl)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirTermEndingUploadTbl) Implements IUserDefinedSirTermEndingUploadTbls.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' InitializeClass must have set _ListInterface first, since FullName on Nothing
            ' throws.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_Term_ending_Upload_tbl"
            s.TableName = "USR_SIR_Term_ending_Upload_tbl"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Works without an instance. It looks for a public static PropertyDescriptors on the item
        ''' type, base types included, and invokes it with no target and no arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirTermEndingUploadTbl))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Used when no such static method is found on the item type.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Contributes no members. The constructors only forward to BusinessObject, and the one taking
    ''' just a container passes Nothing as the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirTermEndingUploadTbl
        Inherits BusinessObject
        Implements IUserDefinedSirTermEndingUploadTbl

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

' Typed collection for table USR_FILEPROCESSED_EXCEPTION built on BusinessObjectCollection,
' narrowing item access, Add, AddNew, CreateNew and Remove to IUserDefinedFileprocessedException.
' The base class calls the two overrides. InitializeClass records the list and item interfaces and
' resolves their concrete types through App.GetAPITypeForInterface. InitializeSchema registers a
' schema that holds only the table name and caption, with no column definitions. AddNew chains
' CreateNew, Add and Item, so a new item is built by the base, appended and then read back.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ' ************************************************
    ' *
    ' * This class contains the schema for 
    ' * table USR_FILEPROCESSED_EXCEPTION.
    ' *
    ' ************************************************
    <Serializable()> Public Class UserDefinedFileprocessedExceptions
        Inherits BusinessObjectCollection
        Implements IUserDefinedFileprocessedExceptions

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

#End Region

#Region "Serialization Constructors"

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        Protected Overrides Sub InitializeClass()

            ' Only an empty Name is replaced with the class name; any non-empty name is kept.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedFileprocessedExceptions"

            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.CALNENIX_API_User
            Me._ListInterface = GetType(IUserDefinedFileprocessedExceptions)
            ' Concrete types come from App's interface lookup rather than from class names written
            ' here.
            Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedFileprocessedException)
            Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub


        Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedFileprocessedException Implements IUserDefinedFileprocessedExceptions.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing. With 3 items, both -1
                ' and 3 give Nothing, as does any index on an empty list.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedFileprocessedException)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Overridable Function Add(ByVal Item As IUserDefinedFileprocessedException) As Integer Implements IUserDefinedFileprocessedExceptions.Add
            MyBase.Add(Item)
            ' Index of the last position after the add: a list that held 4 items returns 4.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedFileprocessedException Implements IUserDefinedFileprocessedExceptions.AddNew
            Return Me.Item(Me.Add(CreateNew))
        End Function

        Public Shadows Function CreateNew() As IUserDefinedFileprocessedException Implements IUserDefinedFileprocessedExceptions.CreateNew
            ' CType throws InvalidCastException if BaseCreateNew returns an object lacking the
            ' item interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedFileprocessedException)
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedFileprocessedException) Implements IUserDefinedFileprocessedExceptions.Remove
            MyBase.Remove(Item)
        End Sub


        Protected Overrides Sub InitializeSchema()

            Dim schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema

            schema.Name = Me._ListInterface.FullName
            schema.ItemCaption = "USR_FILEPROCESSED_EXCEPTION"
            schema.TableName = "USR_FILEPROCESSED_EXCEPTION"
            ' Only table-level settings are made; no column property infos are added to this
            ' schema.
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Me.Schemas.Add(schema)

        End Sub
        ''' <summary>
        ''' Shared, so callers need no instance. If the item type has a public static
        ''' PropertyDescriptors method, including an inherited one found via FlattenHierarchy, that
        ''' method supplies the result.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim pi As System.Reflection.MethodInfo
            Dim itemType As Type

            itemType = App.GetAPITypeForInterface(GetType(IUserDefinedFileprocessedException))
            pi = itemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or _
                                                Reflection.BindingFlags.Static Or _
                                                Reflection.BindingFlags.FlattenHierarchy)
            ' No such method: fall back to the item type's public properties through
            ' TypeDescriptor.
            If pi Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
            Else
                Return CType(pi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

    End Class

End Namespace

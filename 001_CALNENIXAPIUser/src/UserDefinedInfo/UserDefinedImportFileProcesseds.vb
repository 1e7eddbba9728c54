' Collection wrapper over table USR_IMPORT_FILE_PROCESSED whose members retype the
' BusinessObjectCollection operations to IUserDefinedImportFileProcessed. Setup happens in the two
' overrides the base invokes. InitializeClass stores the list and item interfaces and looks up
' their implementing types with App.GetAPITypeForInterface. InitializeSchema adds a schema naming
' the table but defining no columns. Items are created through BaseCreateNew, and AddNew returns
' the appended item by the index that Add reports.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ' ************************************************
    ' *
    ' * This class contains the schema for 
    ' * table USR_IMPORT_FILE_PROCESSED.
    ' *
    ' ************************************************
    <Serializable()> Public Class UserDefinedImportFileProcesseds
        Inherits BusinessObjectCollection
        Implements IUserDefinedImportFileProcesseds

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

        Public Sub New(ByVal info As SerializationInfo, _
                       ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        Protected Overrides Sub InitializeClass()

            ' A non-empty Name is left as is; only an empty one becomes the class name.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedImportFileProcesseds"

            Me.CALNENIXNamespace = NamespaceEnum.CALNENIX_API_User
            Me._ListInterface = GetType(IUserDefinedImportFileProcesseds)
            ' _ListType and _ItemType are looked up from the interfaces at run time through App.
            Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedImportFileProcessed)
            Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub

        Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedImportFileProcessed Implements IUserDefinedImportFileProcesseds.Item
            Get
                ' Bounds check: for a list of 2, indexes 0 and 1 return items, while 2 or any
                ' negative index returns Nothing with no exception.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedImportFileProcessed)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Overridable Function Add(ByVal Item As IUserDefinedImportFileProcessed) As Integer Implements IUserDefinedImportFileProcesseds.Add
            MyBase.Add(Item)
            ' Count - 1 after the base add: starting from 0 items, the call returns 0.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedImportFileProcessed Implements IUserDefinedImportFileProcesseds.AddNew
            ' Create, append, then fetch by the returned index, so the caller receives the
            ' instance actually held by the list.
            Return Me.Item(Me.Add(CreateNew))
        End Function

        Public Shadows Function CreateNew() As IUserDefinedImportFileProcessed Implements IUserDefinedImportFileProcesseds.CreateNew
            ' The cast raises InvalidCastException when the base returns an object without this
            ' interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedImportFileProcessed)
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedImportFileProcessed) Implements IUserDefinedImportFileProcesseds.Remove
            MyBase.Remove(Item)
        End Sub

        Protected Overrides Sub InitializeSchema()

            Dim schema As ISchema = New CALNENIX.API.Core.Schema

            schema.Name = Me._ListInterface.FullName
            schema.ItemCaption = "USR_IMPORT_FILE_PROCESSED"
            schema.TableName = "USR_IMPORT_FILE_PROCESSED"
            ' Table schema with name and caption only; no property infos are attached.
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Me.Schemas.Add(schema)

        End Sub

        ''' <summary>
        ''' Reflection lookup on the concrete item type for a public static PropertyDescriptors
        ''' method, including inherited statics because of FlattenHierarchy; its result is returned
        ''' as is.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim pi As System.Reflection.MethodInfo
            Dim itemType As Type

            itemType = App.GetAPITypeForInterface(GetType(IUserDefinedImportFileProcessed))
            pi = itemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or _
                                                Reflection.BindingFlags.Static Or _
                                                Reflection.BindingFlags.FlattenHierarchy)
            ' Fallback when the item type has no such method: TypeDescriptor lists its properties.
            If pi Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
            Else
                Return CType(pi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

    End Class

End Namespace

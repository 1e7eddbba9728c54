' Maps the USR_SIRMTG001_UPLOAD_TABLE table onto a typed collection and a row class over the
' CALNENIX core base types. At initialization the list records its list and item interfaces and
' asks the application for the concrete types behind them; its schema setup names the table. Item,
' CreateNew, Add and Remove wrap the base collection with casts to the item interface, and AddNew
' strings CreateNew and Add together. Nothing in this file commits rows to the store.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedSIRMTG001UploadTables "
  ''' <summary>
  ''' Typed list whose storage lives in BusinessObjectCollection; this class supplies the interface
  ''' casts, the type lookup and the schema.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRMTG001UploadTables
    Inherits BusinessObjectCollection

    Implements IUserDefinedSIRMTG001UploadTables

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

      MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

      MyBase.New(Name, ParentObject)

    End Sub

    ''' <summary>
    ''' Deserialization constructor paired with &lt;Serializable()&gt;. The serialized data is
    ''' handed straight to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    ''' <summary>
    ''' A name already present is kept, and the default applies only when Name is blank.
    ''' _ListInterface also becomes the schema name in InitializeSchema.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then Me.Name = "UserDefinedSIRMTG001UploadTables"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedSIRMTG001UploadTables)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedSIRMTG001UploadTable)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRMTG001UploadTable Implements IUserDefinedSIRMTG001UploadTables.Item
      Get
        ' Both bounds are checked. With 4 items, index 4 or any negative index yields Nothing
        ' instead of an exception, and index 3 yields the last item.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSIRMTG001UploadTable)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSIRMTG001UploadTable) As Integer Implements IUserDefinedSIRMTG001UploadTables.Add

      MyBase.Add(Item)
      ' Returns Count - 1 as the new item's index, which holds while the base Add appends. A list
      ' that had 0 items returns 0.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedSIRMTG001UploadTable Implements IUserDefinedSIRMTG001UploadTables.AddNew

      ' Creates, appends and then fetches the item at the returned index. The result is the
      ' instance now stored in the list, not yet saved.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedSIRMTG001UploadTable Implements IUserDefinedSIRMTG001UploadTables.CreateNew

      ' Casting with CType raises InvalidCastException if the base-created object lacks
      ' IUserDefinedSIRMTG001UploadTable.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedSIRMTG001UploadTable)

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSIRMTG001UploadTable) Implements IUserDefinedSIRMTG001UploadTables.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' One schema, named from the list interface's full name, with caption and table both
    ''' USR_SIRMTG001_UPLOAD_TABLE, typed as a table rather than another database object.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_SIRMTG001_UPLOAD_TABLE"
      Sch.TableName = "USR_SIRMTG001_UPLOAD_TABLE"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Shared, so it works without a list instance. It prefers a public static PropertyDescriptors
    ''' found on the concrete item type or its bases, called with no target and no arguments. If
    ''' none exists, it falls back to TypeDescriptor.GetProperties(t). More than one matching
    ''' overload makes GetMethod throw AmbiguousMatchException.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSIRMTG001UploadTable))
      Dim B As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

      If B Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(t)
      Else
        Return CType(B.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

    End Function

#End Region

  End Class
#End Region

#Region " UserDefinedSIRMTG001UploadTable "
  ''' <summary>
  ''' Row type for the upload list. With no members of its own, all its data handling is inherited
  ''' from BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRMTG001UploadTable
    Inherits BusinessObject

    Implements IUserDefinedSIRMTG001UploadTable

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Belongs to a container but starts with no DataRow. The next overload supplies an existing
      ' row instead.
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
#End Region

End Namespace

' Maps the USR_SIR_Term_Extension_Upload_tbl table onto a typed list of rows, using the CALNENIX
' core collection and business-object bases. InitializeClass names the list and resolves concrete
' list and item types from the interfaces through the application, and InitializeSchema registers
' the table. Item, Add, CreateNew and Remove cast between the base collection and
' IUserDefinedSirTermExtensionUploadTbl, while AddNew runs CreateNew then Add. Rows built or added
' here stay in memory, because no method in this file saves them.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedSirTermExtensionUploadTbls "
  ''' <summary>
  ''' Adds typing and schema over BusinessObjectCollection, which holds the actual items.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirTermExtensionUploadTbls
    Inherits BusinessObjectCollection

    Implements IUserDefinedSirTermExtensionUploadTbls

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

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

      ' Deserialization constructor for the <Serializable()> list, forwarding the saved data to
      ' the base.
      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    ''' <summary>
    ''' Keeps any name already set, and otherwise defaults it to the class name. The item interface
    ''' recorded here is the type every typed accessor casts to.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then Me.Name = "UserDefinedSirTermExtensionUploadTbls"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedSirTermExtensionUploadTbls)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedSirTermExtensionUploadTbl)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirTermExtensionUploadTbl Implements IUserDefinedSirTermExtensionUploadTbls.Item
      Get
        ' Range check on both ends. With 3 rows, index 2 returns the last row, and index 3 or -1
        ' returns Nothing, which callers must handle.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirTermExtensionUploadTbl)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirTermExtensionUploadTbl) As Integer Implements IUserDefinedSirTermExtensionUploadTbls.Add

      MyBase.Add(Item)
      ' The new row's index is computed as Count - 1, which matches it while the base Add appends.
      ' Adding to an empty list returns 0.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedSirTermExtensionUploadTbl Implements IUserDefinedSirTermExtensionUploadTbls.AddNew

      ' Creates a row, appends it and returns it by index, so the row is already in the list when
      ' the caller fills it.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedSirTermExtensionUploadTbl Implements IUserDefinedSirTermExtensionUploadTbls.CreateNew

      ' The base-created object is cast to the row interface. CType throws InvalidCastException
      ' when it does not implement IUserDefinedSirTermExtensionUploadTbl.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedSirTermExtensionUploadTbl)

    End Function

    ''' <summary>
    ''' Drops the row from this list via the base collection.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirTermExtensionUploadTbl) Implements IUserDefinedSirTermExtensionUploadTbls.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' Registers one schema named from the list interface's full name. Caption and table name share
    ''' the mixed-case literal USR_SIR_Term_Extension_Upload_tbl, so both must change together.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_SIR_Term_Extension_Upload_tbl"
      Sch.TableName = "USR_SIR_Term_Extension_Upload_tbl"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Looks up the concrete row type and checks it and its ancestors for a public static
    ''' PropertyDescriptors. If found, it is called with no target. If not,
    ''' TypeDescriptor.GetProperties(t) is the fallback. Duplicate overloads make GetMethod throw
    ''' AmbiguousMatchException.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirTermExtensionUploadTbl))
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

#Region " UserDefinedSirTermExtensionUploadTbl "
  ''' <summary>
  ''' Row class for the term-extension upload list. No members are declared, so it relies on
  ''' BusinessObject for its data.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirTermExtensionUploadTbl
    Inherits BusinessObject

    Implements IUserDefinedSirTermExtensionUploadTbl

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Creates a row owned by a container but with no DataRow yet. The next constructor takes an
      ' existing row.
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

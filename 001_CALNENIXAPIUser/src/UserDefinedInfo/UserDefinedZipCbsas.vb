' Maps the USR_ZIP_CBSA table onto a typed list and row class over the CALNENIX core bases.
' InitializeClass names the list and resolves concrete types for the list and item interfaces, and
' InitializeSchema binds the table. The typed members cast base-collection items to
' IUserDefinedZipCbsa, and AddNew runs CreateNew then Add. No method in this file commits rows.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedZipCbsas "
  ''' <summary>
  ''' Typing and schema over BusinessObjectCollection, which holds the rows.
  ''' </summary>
  <Serializable()> Public Class UserDefinedZipCbsas
    Inherits BusinessObjectCollection

    Implements IUserDefinedZipCbsas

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

      ' Restores a serialized list through the base constructor.
      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    Protected Overrides Sub InitializeClass()

      ' Keeps an existing name and defaults only a blank one. _ListInterface also names the
      ' schema.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedZipCbsas"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedZipCbsas)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedZipCbsa)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedZipCbsa Implements IUserDefinedZipCbsas.Item
      Get
        ' With 5 rows, indexes 0 to 4 return a row, and any other index returns Nothing instead of
        ' throwing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedZipCbsa)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedZipCbsa) As Integer Implements IUserDefinedZipCbsas.Add

      MyBase.Add(Item)
      ' Count - 1 matches the new row while the base Add appends. An empty list returns 0.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedZipCbsa Implements IUserDefinedZipCbsas.AddNew

      ' Creates, appends and returns the stored row by its index.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedZipCbsa Implements IUserDefinedZipCbsas.CreateNew

      ' CType throws InvalidCastException if the base object does not implement
      ' IUserDefinedZipCbsa.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedZipCbsa)

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedZipCbsa) Implements IUserDefinedZipCbsas.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' One schema named after the list interface, with caption and table name both USR_ZIP_CBSA.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_ZIP_CBSA"
      Sch.TableName = "USR_ZIP_CBSA"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Calls a public static PropertyDescriptors on the concrete row type or its bases if present,
    ''' and otherwise falls back to TypeDescriptor.GetProperties(t). Duplicate overloads make
    ''' GetMethod throw AmbiguousMatchException.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedZipCbsa))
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

#Region " UserDefinedZipCbsa "
  ''' <summary>
  ''' Row class with no members of its own. Its data handling comes from BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedZipCbsa
    Inherits BusinessObject

    Implements IUserDefinedZipCbsa

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Row owned by a container with no DataRow. The next overload wraps an existing row.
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

' Maps the USR_SIRORD001_FILE_RECORDS table onto a typed list and row class built on the CALNENIX
' core business objects. InitializeClass ties the list to IUserDefinedSIRORD001FileRecordsList and
' each row to IUserDefinedSIRORD001FileRecords, resolving both to the application's registered
' types. InitializeSchema binds the list to the table. Accessors cast base-collection items to the
' row interface, and new rows flow from CreateNew into Add, which AddNew combines. No method in
' this file writes to the database.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedSIRORD001FileRecordsList "
  ''' <summary>
  ''' Collection wrapper in which the base class stores the items. This class contributes typing,
  ''' type resolution and the schema.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRORD001FileRecordsList
    Inherits BusinessObjectCollection

    Implements IUserDefinedSIRORD001FileRecordsList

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

      ' Used when deserializing the <Serializable()> list; all restored state goes to the base
      ' constructor.
      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    ''' <summary>
    ''' A blank Name gets the class name as default, and any other name stands. The item interface
    ''' here is the one CreateNew and Item cast to.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then Me.Name = "UserDefinedSIRORD001FileRecordsList"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedSIRORD001FileRecordsList)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedSIRORD001FileRecords)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRORD001FileRecords Implements IUserDefinedSIRORD001FileRecordsList.Item
      Get
        ' Out-of-range indexes return Nothing, not an error. With 2 records, indexes 0 and 1 are
        ' valid, while 2 or -1 give Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSIRORD001FileRecords)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSIRORD001FileRecords) As Integer Implements IUserDefinedSIRORD001FileRecordsList.Add

      MyBase.Add(Item)
      ' Count - 1 after the add is taken as the new record's index, valid while the base appends
      ' at the end. Adding to 5 records returns 5.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedSIRORD001FileRecords Implements IUserDefinedSIRORD001FileRecordsList.AddNew

      ' Combines CreateNew and Add, then reads the record back through the returned index, so
      ' callers get the instance the list holds.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedSIRORD001FileRecords Implements IUserDefinedSIRORD001FileRecordsList.CreateNew

      ' Shadows the base CreateNew with a typed result. CType throws InvalidCastException if the
      ' base object does not implement IUserDefinedSIRORD001FileRecords.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedSIRORD001FileRecords)

    End Function

    ''' <summary>
    ''' Removes the record from this in-memory list through the base collection.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSIRORD001FileRecords) Implements IUserDefinedSIRORD001FileRecordsList.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' The schema takes its name from the list interface's full name, and both caption and table
    ''' name are USR_SIRORD001_FILE_RECORDS.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_SIRORD001_FILE_RECORDS"
      Sch.TableName = "USR_SIRORD001_FILE_RECORDS"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Tries the concrete row type's public static PropertyDescriptors, searching inherited statics
    ''' too, and invokes it without an instance. If there is none, it uses
    ''' TypeDescriptor.GetProperties on the type. If several overloads match, GetMethod throws
    ''' AmbiguousMatchException.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSIRORD001FileRecords))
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

#Region " UserDefinedSIRORD001FileRecords "
  ''' <summary>
  ''' Row class for the file-records list. It has only constructors, so its data members come from
  ''' BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRORD001FileRecords
    Inherits BusinessObject

    Implements IUserDefinedSIRORD001FileRecords

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' A record tied to a container with no backing DataRow. The overload below wraps an existing
      ' row.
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

' Maps the USR_SIR_Volunteer_Activity table onto a typed collection and a row class over the
' CALNENIX core bases. InitializeClass names the collection and looks up the concrete types
' registered for the list and item interfaces, and InitializeSchema ties the collection to the
' table. Each typed member casts to or from IUserDefinedSirVolunteerActivity around the base
' collection's own methods, and AddNew is CreateNew followed by Add. The file keeps rows in memory
' only, since none of its methods commit changes.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedSirVolunteerActivities "
  ''' <summary>
  ''' Storage belongs to BusinessObjectCollection. This class only supplies typing, type lookup and
  ''' the schema.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirVolunteerActivities
    Inherits BusinessObjectCollection

    Implements IUserDefinedSirVolunteerActivities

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

      ' Rebuilds a serialized collection by passing the stored data to the base constructor.
      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    ''' <summary>
    ''' The name falls back to the class name only when none is set. The list interface chosen here
    ''' also names the schema.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then Me.Name = "UserDefinedSirVolunteerActivities"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedSirVolunteerActivities)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedSirVolunteerActivity)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirVolunteerActivity Implements IUserDefinedSirVolunteerActivities.Item
      Get
        ' Returns Nothing rather than throwing when the index is out of range. With 3 activities,
        ' indexes 0 to 2 are served, while 3 and -1 give Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirVolunteerActivity)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirVolunteerActivity) As Integer Implements IUserDefinedSirVolunteerActivities.Add

      MyBase.Add(Item)
      ' Yields Count - 1, the new activity's position while the base Add appends. A list of 7
      ' returns 7 after the add.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedSirVolunteerActivity Implements IUserDefinedSirVolunteerActivities.AddNew

      ' Runs CreateNew then Add, and hands back the stored activity through its new index.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedSirVolunteerActivity Implements IUserDefinedSirVolunteerActivities.CreateNew

      ' Shadowing gives the interface a typed CreateNew. CType throws InvalidCastException when
      ' the base object does not implement IUserDefinedSirVolunteerActivity.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedSirVolunteerActivity)

    End Function

    ''' <summary>
    ''' Removes the activity from the list held by the base collection.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirVolunteerActivity) Implements IUserDefinedSirVolunteerActivities.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' Single table schema named after the list interface, with caption and table name both
    ''' USR_SIR_Volunteer_Activity.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_SIR_Volunteer_Activity"
      Sch.TableName = "USR_SIR_Volunteer_Activity"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Shared lookup. It calls a public static PropertyDescriptors on the concrete activity type or
    ''' its bases when one exists, and otherwise takes TypeDescriptor.GetProperties on the type.
    ''' GetMethod throws AmbiguousMatchException if more than one overload matches.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirVolunteerActivity))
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

#Region " UserDefinedSirVolunteerActivity "
  ''' <summary>
  ''' Activity row class. It declares only constructors, so its fields come from BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirVolunteerActivity
    Inherits BusinessObject

    Implements IUserDefinedSirVolunteerActivity

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Container-owned activity that starts without a DataRow. The overload below wraps an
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

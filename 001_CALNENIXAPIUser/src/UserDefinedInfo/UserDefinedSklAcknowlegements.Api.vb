' Holds a collection of skill acknowledgement business objects and describes how they map to the
' USR_SKL_ACKNOWLEGEMENT table. InitializeClass records the list and item interfaces and their
' concrete API types, and InitializeSchema then builds the column map that the base collection
' works from. InitializeSchema reads _ListInterface, so it depends on InitializeClass having run
' first. Fill narrows the base filter to one acknowledgement id before loading, and AddNew chains
' CreateNew, Add and the indexer so a caller gets back a stamped item already held in the
' collection.
#If Not _MINIREGION Then
Imports System
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports CALNENIX.API.Core

Imports CALNENIX
Imports CALNENIX.Enumerations
#End If
Namespace UserDefinedInfo

  ''' <summary>
  ''' A collection of UserDefinedSklAcknowlegement objects.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedSklAcknowlegements 
Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedSklAcknowlegements

#Region " Constructors / Destructors / Initialization Routines "

    Public Sub New() 
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new instance of a collection of UserDefinedSklAcknowlegement objects for an organization and organization unit.
    ''' </summary>
    ''' <param name="OrgId">The Organization containing the user defined information.</param>
    ''' <param name="OrgUnitId">The Organization Unit assigned to the organization containing the user defined information.</param>
    ''' <remarks>Each organization can customize their own user defined information.</remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String )
      MyBase.New(OrgId, OrgUnitId)
    End Sub
    
    ''' <summary>
    ''' Builds a named collection under a parent object; the name given here is kept, because
    ''' InitializeClass only supplies a default name when Name is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject as  CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub
    
    ''' <summary>
    ''' Rebuilds the collection from serialized data, which the Serializable attribute on the class
    ''' relies on.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext )
      MyBase.New(info, context)
    End Sub
    

    ''' <summary>
    ''' Sets the naming, namespace and type metadata that the rest of the collection, including
    ''' InitializeSchema, reads.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      ' Only an empty name is replaced, so a name passed through the (Name, ParentObject)
      ' constructor survives.
      if Me.Name.Length = 0 then Me.Name = "UserDefinedSklAcknowlegements"
      Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
      _ListInterface = GetType(IUserDefinedSklAcknowlegements)
      ' The concrete list and item types are looked up from their interfaces at run time instead
      ' of being fixed to these classes.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedSklAcknowlegement)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub
    
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Gets a IUserDefinedSklAcknowlegement interface on the item at index.
    ''' </summary>
    ''' <param name="nIndex">Index of the item to retrieve.</param>
    ''' <value>IUserDefinedSklAcknowlegement Object</value>
    ''' <returns>A IUserDefinedSklAcknowlegement item.</returns>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklAcknowlegement Implements IUserDefinedSklAcknowlegements.Item
      Get
        ' An out-of-range index gives Nothing rather than an exception; with three items, index 3
        ' or -1 both return Nothing.
        If nIndex >= 0 And nIndex  <  Me.Items.Count Then 
          Return CType(MyBase.Item(nIndex), IUserDefinedSklAcknowlegement)
        Else
          Return Nothing
        End If
      End Get
    End Property
    
    ''' <summary>
    ''' Fills the Collection with UserDefinedSklAcknowlegement objects based on the specified filter.
    ''' </summary>
    ''' <param name="AcknowledgementId">The Acknowledgement Id.</param>
    Overridable Overloads Sub Fill(ByVal AcknowledgementId As Long ) Implements IUserDefinedSklAcknowlegements.Fill
      ' Reset clears any earlier conditions so this fill selects by the given id alone; the id
      ' goes in as text, for example 42 becomes "42".
      Filter.Reset()
      Filter.Add("AcknowledgementId", CStr(AcknowledgementId))
      Fill()
    End Sub
    
    ''' <summary>
    ''' Adds a IUserDefinedSklAcknowlegement item to the local collection.
    ''' </summary>
    ''' <param name="Item">The item to add.</param>
    ''' <returns>Index of newly added item</returns>
    Overridable Overloads Function Add(ByVal Item As IUserDefinedSklAcknowlegement) As Integer Implements IUserDefinedSklAcknowlegements.Add
      ' The cast lets the base collection store the item as a general business object.
      MyBase.Add(DirectCast(Item, CALNENIX.API.Core.IBusinessObject))
      ' The returned index is the last position, which is the new item when the base Add appends;
      ' adding to an empty collection returns 0.
      Return Count - 1
    End Function
    
    ''' <summary>
    ''' Creates and adds a new IUserDefinedSklAcknowlegement item to the local collection.
    ''' </summary>
    ''' <returns>The newly added item.</returns>
    Overridable Overloads Function AddNew() As IUserDefinedSklAcknowlegement Implements IUserDefinedSklAcknowlegements.AddNew
      ' The index that Add returns is fed straight into the default indexer, so the caller gets
      ' the item exactly as it sits in the collection.
      Return Me(Add(CreateNew()))
    End Function
    
    ''' <summary>
    ''' Creates a new IUserDefinedSklAcknowlegement item.
    ''' </summary>
    ''' <returns>The newly created item.</returns>
    ''' <remarks>To persist the item it must be added to the collection.</remarks>
    Function CreateNew() As IUserDefinedSklAcknowlegement Implements IUserDefinedSklAcknowlegements.CreateNew
      ' The base creates the item; it is not in the collection until Add is called.
      Dim newItem As IUserDefinedSklAcknowlegement = DirectCast(BaseCreateNew(), IUserDefinedSklAcknowlegement)
      ' Each new item gets its own creation time here, unlike the schema default for AddedOn,
      ' which is computed once when the schema is built.
      newItem.AddedOn = Now()
      Return newItem
    End Function
    
    ''' <summary>
    ''' Removes an item from the local collection.
    ''' </summary>
    ''' <param name="Item">The item to remove.</param>
    Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSklAcknowlegement) Implements IUserDefinedSklAcknowlegements.Remove
      MyBase.Remove(DirectCast(Item, CALNENIX.API.Core.IBusinessObject))
    End Sub
    
#End Region

#Region " Schema Routines "

    ''' <summary>
    ''' Each property info ties a property name used by the item's Getter and Setter calls, such as
    ''' "AcknowledgementId", to a table column, such as ACK_ID, along with its type, requiredness
    ''' and limits.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim sc As ISchema = New CALNENIX.API.Core.Schema()
        ' The schema is named after the list interface's full name, which InitializeClass must
        ' already have set.
        sc.Name = _ListInterface.FullName
        sc.ItemCaption = "Skill Acknowlegement"
        sc.TableName = "USR_SKL_ACKNOWLEGEMENT"
        sc.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

        Dim pi As LongValuePropertyInfo
        Dim vpi As StringValuePropertyInfo
        Dim dtpi As DateValuePropertyInfo
        pi = New LongValuePropertyInfo()
        With pi
        .Name = "AcknowledgementId"
    .ColumnName = "ACK_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Ack Id"
      .Description = "Ack Id"
        .IsValueType = True
        .IsRequired = True
      .Unicode = False
      ' ACK_ID is the only column with a nonzero key position, so it alone forms the key; it is
      ' also auto-numbered and defaults to 0.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.Private
        .IsAutoNumbered = True
      .DefaultValue = 0
        .MinValue = 0
        ' The allowed range runs from 0 to 999999999999, which needs a Long rather than an
        ' Integer.
        .MaxValue = 999999999999
    End With
        sc.Add(pi)
        vpi = New StringValuePropertyInfo()
        With vpi
        .Name = "AcknowledgementText"
    .ColumnName = "ACK_TEXT"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Ack Text"
      .Description = "Ack Text"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
        ' Text is limited to 255 characters; Link below has the same limit.
        .MaxLength = 255
    End With
        sc.Add(vpi)
        vpi = New StringValuePropertyInfo()
        With vpi
        .Name = "Link"
    .ColumnName = "LINK"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Link"
      .Description = "Link"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
        .MaxLength = 255
    End With
        sc.Add(vpi)
        Dim cpi As CodePropertyInfo
        cpi = New CodePropertyInfo()
        With cpi
        .Name = "Assessment"
    .ColumnName = "ASSESSMENT"
      .Type = GetType(AppCode)
      .PropertyType = PropertyTypeEnum.Code
      .Caption = "Assessment"
      .Description = "Assessment"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
          ' The Subsystem and Type parameters pick which code list Assessment values belong to.
          .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
          .Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", False))
    End With
        sc.Add(cpi)
        Dim ipi As IntegerValuePropertyInfo
        ipi = New IntegerValuePropertyInfo()
        With ipi
        .Name = "SortOrder"
    .ColumnName = "SORT_ORDER"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Sort Order"
      .Description = "Sort Order"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
        ' SortOrder accepts -999999999 through 999999999, so negative orders are allowed.
        .MinValue = -999999999
        .MaxValue = 999999999
    End With
        sc.Add(ipi)
        vpi = New StringValuePropertyInfo()
        With vpi
        .Name = "AddedBy"
    .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Added By"
      .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      ' The operator name is limited to 20 characters, the same as ChangedBy.
      .MaxLength = 20
    End With
        sc.Add(vpi)
        dtpi = New DateValuePropertyInfo()
        With dtpi
        .Name = "AddedOn"
    .ColumnName = "ADDDATE"
      .Type = GetType(DateTime)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Added On"
      .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      ' Now() runs once, when this schema is built, so every item that relies on this default gets
      ' that single moment.
      .DefaultValue = Now()
    End With
        sc.Add(dtpi)
        vpi = New StringValuePropertyInfo()
        With vpi
        .Name = "ChangedBy"
    .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Modified By"
      .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .MaxLength = 20
    End With
        sc.Add(vpi)
        dtpi = New DateValuePropertyInfo()
        With dtpi
        .Name = "ChangedOn"
    .ColumnName = "MODDATE"
      .Type = GetType(DateTime)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Modified On"
      .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      ' ChangedOn is optional and has no default, unlike AddedOn.
      .AccessModifier = AccessModifiers.Private
    End With
        sc.Add(dtpi)
        pi = New LongValuePropertyInfo()
        With pi
        .Name = "ConcurrencyId"
    .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
        .IsValueType = True
        ' ConcurrencyId is required and starts at 0 within the same 0 to 999999999999 range as the
        ' key.
        .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
    End With
        sc.Add(pi)
        ' The finished schema takes effect only once it is registered here.
        Schemas.Add(sc)      
    End Sub
    
    ''' <summary>
    ''' Returns the property descriptors for the concrete item type resolved from the item
    ''' interface.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim tp As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSklAcknowlegement))
      ' FlattenHierarchy lets a public static PropertyDescriptors method declared on a base class
      ' of the item type be found as well.
      Dim mi As Reflection.MethodInfo = tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public)
      If mi Is Nothing Then
        ' With no such method, the standard TypeDescriptor reflection over the item type is used
        ' instead.
        Return TypeDescriptor.GetProperties(tp)
      Else
        ' The method is static, so it is invoked with no target instance and no arguments.
        Return DirectCast(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
#End Region

  End Class
End Namespace

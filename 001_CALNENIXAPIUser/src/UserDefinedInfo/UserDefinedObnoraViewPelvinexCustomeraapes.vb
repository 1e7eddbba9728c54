' Defines a read-only collection over rows of the database view
' USR_OBNORA_VW_PELVINEX_CustomerPELVINEX, keyed by customer id and sub-customer id.
' InitializeClass runs first and records the collection and item interfaces and the concrete types
' resolved for them. InitializeSchema then uses the list interface's name to describe the view's
' six columns, with their captions, lengths and key positions. Callers load rows through
' Fill(MasterCustomerId, SubcustomerId), which resets the shared Filter, adds both ids and runs
' the base Fill. Items come back typed as IUserDefinedObnoraViewPelvinexCustomeraaps.
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports System.Collections.ObjectModel
Imports System.ComponentModel


Namespace UserDefinedInfo

	''' <summary>
	''' Collection of read-only rows from the view USR_OBNORA_VW_PELVINEX_CustomerPELVINEX. Items
	''' are typed through IUserDefinedObnoraViewPelvinexCustomeraaps, and rows are loaded by
	''' customer number and sub-number through Fill.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedObnoraViewPelvinexCustomeraapes
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewPelvinexCustomeraapes
 
#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    'Constructor that takes parameters OrgId, OrgUnitId
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    'Constructor that takes parameters Name, ParentObject
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    'Constructor that takes parameter of SerializationInfo and Context
    'This is a special constructor used during marshalling of the object
    'from one context to another
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
              ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)

    End Sub

#End Region

#Region " Generic Schema Definition "

    ''' <summary>
    ''' Sets the default name only when none was given, so a name passed to the (Name, ParentObject)
    ''' constructor is kept. Each interface is mapped to its concrete class through
    ''' Global.App.GetAPITypeForInterface, and InitializeSchema reads _ListInterface afterwards.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If Name.Length = 0 Then
        Name = "UserDefinedObnoraViewPelvinexCustomeraapes"
      End If
      CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
      _ListInterface = GetType(IUserDefinedObnoraViewPelvinexCustomeraapes)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedObnoraViewPelvinexCustomeraaps)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub


#End Region

#Region "Collection indexer"

    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomeraaps Implements IUserDefinedObnoraViewPelvinexCustomeraapes.Item
      Get
        ' An out-of-range index returns Nothing rather than raising an error. With 3 items,
        ' indexes 0 to 2 return rows, while 3 or -1 return Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexCustomeraaps)
        Else
          Return Nothing
        End If
      End Get
    End Property

#End Region
    
#Region " Fill method "

    ''' <summary>
    ''' Replaces any earlier filter with exactly two equality conditions before loading. For
    ''' example, ("000001234567", 5) gives the filter MasterCustomerId = "000001234567" and
    ''' SubcustomerId = "5".
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer) Implements IUserDefinedObnoraViewPelvinexCustomeraapes.Fill
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' Filter values are passed as strings, so the integer is converted here with CStr.
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Fill()
    End Sub

#End Region
  
#Region " Add and remove methods "

    ''' <summary>
    ''' Returns Count - 1, the index of the last element after the base Add. AddNew relies on this
    ''' value to fetch the item it just added.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomeraaps) As Integer Implements IUserDefinedObnoraViewPelvinexCustomeraapes.Add
      MyBase.Add(Item)
      Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Creates an item through CreateNew, adds it, and returns it by reading back through the
    ''' indexer at the index Add reported.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedObnoraViewPelvinexCustomeraaps Implements IUserDefinedObnoraViewPelvinexCustomeraapes.AddNew
      Return Me.Item(Add(CreateNew()))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomeraaps Implements IUserDefinedObnoraViewPelvinexCustomeraapes.CreateNew
      Return CType(MyBase.BaseCreateNew, IUserDefinedObnoraViewPelvinexCustomeraaps)
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomeraaps) Implements IUserDefinedObnoraViewPelvinexCustomeraapes.Remove
      MyBase.Remove(Item)
    End Sub

#End Region
 
#Region " Schema Definition "

    ''' <summary>
    ''' Builds one schema that names the view, its columns and their constraints, then registers it
    ''' in Schemas. Each property's Name must match the string that the item class passes to Getter.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim schema As ISchema = New Schema
      Dim propInfo As PropertyInfo

      ' Relies on _ListInterface, which InitializeClass sets, so InitializeClass must already have
      ' run.
      schema.Name = _ListInterface.FullName
      schema.ItemCaption = "USR_OBNORA_VW_PELVINEX_CustomerPELVINEX"
      schema.TableName = "USR_OBNORA_VW_PELVINEX_CustomerPELVINEX"
      schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

    
      propInfo = New StringValuePropertyInfo()
      With CType(propInfo, StringValuePropertyInfo)
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1 and 2 make MasterCustomerId and SubcustomerId together the row key. The
        ' columns with KeyPosition 0 are not part of the key.
        .KeyPosition = 1
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        .MaxLength = 12
      End With
      schema.Add(propInfo)

      propInfo = New IntegerValuePropertyInfo()
      With CType(propInfo, IntegerValuePropertyInfo)
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        .DefaultValue = 0
        ' Sub-customer ids are limited to 0 through 999, and new values default to 0.
        .MinValue = 0
        .MaxValue = 999
      End With
      schema.Add(propInfo)

      propInfo = New StringValuePropertyInfo()
      With CType(propInfo, StringValuePropertyInfo)
        .Name = "StatusDescription"
        .ColumnName = "STATUS_DESCR"
        .Type = GetType(String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Status Descr"
        .Description = "Status Descr"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        ' Status description and active flag are required but allow up to 8000 characters.
        .MaxLength = 8000
      End With
      schema.Add(propInfo)

      propInfo = New StringValuePropertyInfo()
      With CType(propInfo, StringValuePropertyInfo)
        .Name = "ActiveFlag"
        .ColumnName = "ACTIVE_FLAG"
        .Type = GetType(String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Active Flag"
        .Description = "Active Flag"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        .MaxLength = 8000
      End With
      schema.Add(propInfo)

      propInfo = New StringValuePropertyInfo()
      With CType(propInfo, StringValuePropertyInfo)
        .Name = "DefaultSpecialistUserId"
        .ColumnName = "DEFAULT_SPECIALIST_USER_ID"
        .Type = GetType(String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Default Specialist User Id"
        .Description = "Default Specialist User Id"
        .IsValueType = True
        ' The two default-specialist columns are the only optional ones, so their values may be
        ' empty.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        .MaxLength = 20
      End With
      schema.Add(propInfo)

      propInfo = New StringValuePropertyInfo()
      With CType(propInfo, StringValuePropertyInfo)
        .Name = "DefaultSpecialistName"
        .ColumnName = "DEFAULT_SPECIALIST_NAME"
        .Type = GetType(String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CharacterData
        .Caption = "Default Specialist Name"
        .Description = "Default Specialist Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Initonly
        .MaxLength = 80
      End With
      schema.Add(propInfo)

      Schemas.Add(schema)
     
    End Sub

#End Region
     
#Region " PropertyDescriptors "

    ''' <summary>
    ''' Returns the property descriptors for the item type rather than for this collection. It
    ''' resolves the concrete item class and looks for a public static PropertyDescriptors method on
    ''' it or its base classes (FlattenHierarchy).
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
      'Return a Collection of PropertyDescriptor objects which correspond
      'to each of the items in the objects schema

      Dim t As Type = [Global].App.GetAPITypeForInterface( _
        GetType(IUserDefinedObnoraViewPelvinexCustomeraaps))

      Dim getProps As Reflection.MethodInfo = t.GetMethod( _
       "PropertyDescriptors", Reflection.BindingFlags.Static Or _
       Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

      ' If the item type has no such method, it falls back to the standard TypeDescriptor
      ' properties of that type. Otherwise it invokes the static method with no target and no
      ' arguments.
      If getProps Is Nothing Then
        Return TypeDescriptor.GetProperties(t)
      Else
        Return CType(getProps.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If

    End Function

#End Region

  End Class ' UserDefinedObnoraViewPelvinexCustomeraapes

End Namespace

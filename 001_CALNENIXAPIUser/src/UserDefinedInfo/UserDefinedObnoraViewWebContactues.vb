Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  ''' <summary> 
  ''' USR_OBNORA_VW_WEB_ContactUs business object collection.
  ''' </summary> 
  <Serializable()> _
  Public Class UserDefinedObnoraViewWebContactues
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewWebContactues

#Region " CALNENIX Class Factory "

    '/// <summary>
    '/// Default constructor.
    '/// </summary>
    Public Sub New()
    End Sub

    '/// <summary>
    '/// Creates an instance and sets OrgId and OrgUnitId properties of the object.
    '/// </summary>
    Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    '/// <summary>
    '/// Creates an instance and sets Parent object and Name of the object.
    '/// </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

    '/// <summary>
    '/// Constructor for serialization.
    '/// </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Deserialization of this Serializable collection calls this constructor; without it the
      ' collection cannot be rebuilt from a stream.
      MyBase.New(info, context)
    End Sub

    '/// <summary>
    '/// Initializes some CALNENIX class properties.
    '/// </summary>
    Protected Overrides Sub InitializeClass()
      ' A name passed through the Name and parent constructor is kept. Only an empty name falls
      ' back to the class name.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedObnoraViewWebContactues"
      End If

      Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
      ' The list and item types are resolved from their interfaces rather than fixed here, so
      ' whichever type the application maps to each interface is the one used.
      Me._ListInterface = GetType(IUserDefinedObnoraViewWebContactues)
      Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

      Me._ItemInterface = GetType(IUserDefinedObnoraViewWebContactus)
      Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
    End Sub

    '/// <summary>
    '/// Returns the object with the specified index in the collection.
    '/// </summary>
    '/// <param name="nIndex">Object index</param>
    '/// <returns>Business object</returns>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebContactus Implements IUserDefinedObnoraViewWebContactues.Item
      Get
        ' Out-of-range indexes, including negative ones, give Nothing rather than an exception.
        ' For a list of 3 items, index 3 returns Nothing.
        If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
          Return MyBase.Item(nIndex)
        Else
          Return Nothing
        End If
      End Get
    End Property

    '/// <summary>
    '/// Populates the read-only object collection with the data retrieved from the database for the given customer.
    '/// </summary>
    Public Overridable Overloads Sub Fill(ByVal CustomerId As String) Implements IUserDefinedObnoraViewWebContactues.Fill
      ' Reset clears any earlier conditions first, so a second Fill for another customer does not
      ' combine two customer filters. The customer id is the only condition applied.
      Me.Filter.Reset()
      Me.Filter.Add("CustomerId", CustomerId)
      Me.Fill()
    End Sub

    '/// <summary>
    '/// Adds the item to the collection.
    '/// </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewWebContactus) As Integer Implements IUserDefinedObnoraViewWebContactues.Add
      MyBase.Add(Item)
      ' The returned index assumes the base Add appends at the end. With 4 items before the call,
      ' it returns 4.
      Return Me.Count - 1
    End Function

    '/// <summary>
    '/// Creates new list item, adds it to the list and returns it.
    '/// </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewWebContactus Implements IUserDefinedObnoraViewWebContactues.AddNew
      ' The new item is read back through the bounds-checked indexer, at the index Add returned.
      Return Me(Me.Add(Me.CreateNew))
    End Function

    '/// <summary>
    '/// Creates new object based on current database schema.
    '/// </summary>
    Public Overloads Function CreateNew() As IUserDefinedObnoraViewWebContactus Implements IUserDefinedObnoraViewWebContactues.CreateNew
      Return MyBase.BaseCreateNew
    End Function

    '/// <summary>
    '/// Removes the object from the collection.
    '/// </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewWebContactus) Implements IUserDefinedObnoraViewWebContactues.Remove
      MyBase.Remove(Item)
    End Sub

    '/// <Summary>
    '/// Initializes the object propertyinfo collection manually
    '/// </Summary>
    Protected Overrides Sub InitializeSchema()

      '/// <Summary>
      '/// Setup the new schema object to populate
      '/// </Summary>
      Dim oSchema As ISchema
      oSchema = New Schema
      ' This uses _ListInterface, so InitializeClass must have set it before this runs.
      oSchema.Name = Me._ListInterface.FullName
      oSchema.ItemCaption = "USR_OBNORA_VW_WEB_ContactUs"
      oSchema.TableName = "USR_OBNORA_VW_WEB_ContactUs"
      ' The source is a view, and every property below is public read-only.
      oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

      '/// <Summary>
      '/// Create new propertyinfo object to populate.
      '/// </Summary>
      Dim oProperty As StringValuePropertyInfo

      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "CustomerId"
        .ColumnName = "CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Customer Id"
        .Description = "Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' CustomerId is the only column with a nonzero key position; all the other columns use 0.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 12
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "CustomerName"
        .ColumnName = "CUSTOMER_NAME"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Customer Name"
        .Description = "Customer Name"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 8000
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "CustomerEmail"
        .ColumnName = "CUSTOMER_EMAIL"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Customer Email"
        .Description = "Customer Email"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 100
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "CompanyName"
        .ColumnName = "COMPANY_NAME"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Company Name"
        .Description = "Company Name"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 8000
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "StaffAssigned"
        .ColumnName = "STAFF_ASSIGNED"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Staff Assigned"
        .Description = "Staff Assigned"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 8000
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "StaffAssignedEmail"
        .ColumnName = "STAFF_ASSIGNED_EMAIL"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Staff Assigned Email"
        .Description = "Staff Assigned Email"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 100
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "StaffAssignedPhone"
        .ColumnName = "STAFF_ASSIGNED_PHONE"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Staff Assigned Phone"
        .Description = "Staff Assigned Phone"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 100
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)


      '/// <Summary>
      '/// Setup property specific information
      '/// </Summary>
      oProperty = New StringValuePropertyInfo
      With oProperty
        .Name = "StaffAssignedPhoto"
        .ColumnName = "STAFF_ASSIGNED_PHOTO"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.Varchar2
        .Caption = "Staff Assigned Photo"
        .Description = "Staff Assigned Photo"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 8000
      End With
      '/// Add the property to the schema
      oSchema.Add(oProperty)

      '/// Add the schema to the object
      Schemas.Add(oSchema)
    End Sub

    ''' <summary>
    ''' Returns property descriptors for the type the application maps to the item interface. A
    ''' public static PropertyDescriptors on that type or a base type takes precedence; otherwise
    ''' the standard TypeDescriptor list is used.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim customType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewWebContactus))

      ' GetMethod by name throws AmbiguousMatchException when more than one matching overload
      ' exists. Invoke passes no arguments, so the method found must take none.
      Dim dispatcherMethod As System.Reflection.MethodInfo = customType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If dispatcherMethod Is Nothing Then
        'Default to TypeDescriptor
        Return System.ComponentModel.TypeDescriptor.GetProperties(customType)
      Else
        Return DirectCast(dispatcherMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

  End Class

End Namespace

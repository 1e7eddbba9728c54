Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  ''' <summary>
  ''' Typed collection over USR_SHPT_SITE_CREATION rows. Fill loads the rows for one master and sub
  ''' customer pair.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedShptSiteCreations
    Inherits BusinessObjectCollection
    Implements IUserDefinedShptSiteCreations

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

#Region "Serialization"
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal _
              context As System.Runtime.Serialization.StreamingContext)
      ' Deserialization hands info and context straight to the base class, since this class
      ' declares no fields of its own.
      MyBase.New(info, context)
    End Sub
#End Region

#Region "Business Object Class Methods"

    Protected Overrides Sub InitializeClass()
      ' Only an empty name is replaced, so a name given to the Name and ParentObject constructor
      ' is kept.
      If Name.Length = 0 Then Name = "UserDefinedShptSiteCreations"
      CALNENIXNamespace = NamespaceEnum.User
      _ListInterface = GetType(IUserDefinedShptSiteCreations)
      ' The concrete list and item types are looked up from their interfaces rather than named
      ' directly. Whatever type App registers for each interface is the one used.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedShptSiteCreation)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#Region " UserDefinedShptSiteCreations Methods/Properties"

    ''' <summary>
    ''' Non-shared, read-only Default Index property used to retrieve an object for read-only access.  
    ''' </summary>
    ''' <param name="nIndex">Ordinal position of the object.</param>
    ''' <value>Read-only property; does not set a value.</value>
    ''' <returns>IUserDefinedShptSiteCreation object which implements the IUserDefinedShptSiteCreation interface.</returns>
    ''' <remarks>Since this property only provides Get, not Set, it should be used only for read-only
    ''' purposes and not to alter the object contained at the specified index.</remarks>
    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedShptSiteCreation Implements IUserDefinedShptSiteCreations.Item
      Get
        ' Any index outside 0 to Count - 1, such as -1 or Count itself, yields Nothing instead of
        ' an exception, so callers must check the result.
        If (nIndex >= 0 And nIndex < Items.Count) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedShptSiteCreation)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Retrieves data from the database via a Filter.  
    ''' </summary>
    ''' <param name="MasterCustomerId">Master Customer Id</param>
    ''' <param name="SubcustomerId">Sub Customer Id</param>
    ''' <remarks>Clears and then populates the Filter collection with the specified parameters.
    ''' Calls the Fill() method to retrieve the data.
    ''' </remarks>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
       ByVal SubcustomerId As Integer) Implements IUserDefinedShptSiteCreations.Fill
      ' Reset comes first so that criteria from an earlier Fill call do not narrow this query.
      ' Afterwards the filter holds exactly these two key values.
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' The filter takes text, so the integer is converted; for example, 0 becomes "0".
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Fill()
    End Sub

    ''' <summary>
    ''' Added an IUserDefinedShptSiteCreation object to the collection. 
    ''' </summary>
    ''' <param name="Item">IUserDefinedShptSiteCreation object to be added.</param>
    ''' <returns>The new Count of objects in the collection.</returns>
    ''' <remarks>Overrides the base BusinessObjectCollection class implementation of 
    ''' the Add() method to ensure that only IUserDefinedShptSiteCreation objects are added 
    ''' to the collection.</remarks>
    ''' <exception cref="System.InvalidCastException">Thrown when the object being added is not
    ''' an IUserDefinedShptSiteCreation descendent</exception>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedShptSiteCreation) As Integer _
       Implements IUserDefinedShptSiteCreations.Add
      ' The item reaches the base collection as IBusinessObject. This typed overload limits
      ' callers to the item interface at compile time.
      MyBase.Add(CType(Item, IBusinessObject))
      ' Count - 1 is the position of the item just added, as long as the base Add appends at the
      ' end. For example, with two items already held, Count becomes 3 and 2 is returned. AddNew
      ' passes this value straight back into Item.
      Return Count - 1
    End Function

    ''' <summary>
    ''' Creates a new IUserDefinedShptSiteCreation, addes it to the collection, and returns
    ''' the new object.
    ''' </summary>
    ''' <returns>IUserDefinedShptSiteCreation object newly created and added to the collection.</returns>
    Public Overridable Function AddNew() As IUserDefinedShptSiteCreation _
       Implements IUserDefinedShptSiteCreations.AddNew
      ' CreateNew builds the item and Add stores it and returns its index. Item then reads it
      ' back, so the caller gets the object as held in the collection.
      Return Me.Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Creates a new IUserDefinedShptSiteCreation but does not add it to the collection.
    ''' </summary>
    ''' <returns>The IUserDefinedShptSiteCreation object created.</returns>
    Public Function CreateNew() As IUserDefinedShptSiteCreation _
       Implements IUserDefinedShptSiteCreations.CreateNew
      ' The new object is cast to the item interface. It is not in the collection until Add is
      ' called.
      Dim oItem As IUserDefinedShptSiteCreation = CType(MyBase.BaseCreateNew(), IUserDefinedShptSiteCreation)
      oItem.AddedOn = System.DateTime.Now
      Return oItem
    End Function

    ''' <summary>
    ''' Removes the specified IUserDefinedShptSiteCreation object from the collection.
    ''' </summary>
    ''' <param name="Item">IUserDefinedShptSiteCreation object to be removed.</param>
    ''' <remarks>Overrides the base BusinessObjectCollection class implementation of 
    ''' the Remove() method to ensure that only IUserDefinedShptSiteCreation objects are removed 
    ''' from the collection.</remarks>
    ''' <exception cref="System.InvalidCastException">Thrown when the object being removed is not
    ''' an IUserDefinedShptSiteCreation descendent</exception>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedShptSiteCreation) _
       Implements IUserDefinedShptSiteCreations.Remove
      ' This uses the same cast as Add, so only objects of the item interface reach the base
      ' Remove through this overload.
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

#End Region

#End Region

#Region "Data Persistence"

#Region " Schema Initialization "

    ''' <summary>
    ''' Initializes the Schema for this object.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim oAddedByPropertyInfo As StringValuePropertyInfo
      Dim oAddedOnPropertyInfo As DateValuePropertyInfo
      Dim oChangedByPropertyInfo As StringValuePropertyInfo
      Dim oChangedOnPropertyInfo As DateValuePropertyInfo
      Dim oConcurrencyIdPropertyInfo As LongValuePropertyInfo
      Dim oDateCompletedPropertyInfo As DateValuePropertyInfo
      Dim oMasterCustomerIdPropertyInfo As StringValuePropertyInfo
      Dim oSchema As ISchema
      Dim oSiteCollectionPropertyInfo As StringValuePropertyInfo
      Dim oSiteUrlPropertyInfo As StringValuePropertyInfo
      Dim oSubcustomerIdPropertyInfo As IntegerValuePropertyInfo

      oSchema = New Schema
      'Base schema object common properties
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "SharePoint Site Creation"
      oSchema.TableName = "USR_SHPT_SITE_CREATION"
      oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
      'MasterCustomerId property schema information
      oMasterCustomerIdPropertyInfo = New StringValuePropertyInfo
      With oMasterCustomerIdPropertyInfo
        ' Each Name must match, character for character, the string the item class passes to
        ' GetterLazy and SetterCheck. ColumnName is the database column it maps to.
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1 here and 2 on SubcustomerId form the composite key, and every other column
        ' uses 0. Fill filters on this same pair, so changing the key means changing Fill too.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 12
      End With
      oSchema.Add(oMasterCustomerIdPropertyInfo)
      'SubcustomerId property schema information
      oSubcustomerIdPropertyInfo = New IntegerValuePropertyInfo
      With oSubcustomerIdPropertyInfo
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        ' Sub customer ids are limited to 0 through 999 and default to 0, the same range the item
        ' property documents.
        .MaxValue = 999
      End With
      oSchema.Add(oSubcustomerIdPropertyInfo)
      'SiteCollection property schema information
      oSiteCollectionPropertyInfo = New StringValuePropertyInfo
      With oSiteCollectionPropertyInfo
        .Name = "SiteCollection"
        .ColumnName = "SITE_COLLECTION"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Site Collection"
        .Description = "Site Collection"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 255
      End With
      oSchema.Add(oSiteCollectionPropertyInfo)
      'SiteUrl property schema information
      oSiteUrlPropertyInfo = New StringValuePropertyInfo
      With oSiteUrlPropertyInfo
        .Name = "SiteUrl"
        .ColumnName = "SITE_URL"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Site Url"
        .Description = "Site Url"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 24
      End With
      oSchema.Add(oSiteUrlPropertyInfo)
      'DateCompleted property schema information
      oDateCompletedPropertyInfo = New DateValuePropertyInfo
      With oDateCompletedPropertyInfo
        .Name = "DateCompleted"
        .ColumnName = "DATE_COMPLETED"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Date Completed"
        .Description = "Date Completed"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
      End With
      oSchema.Add(oDateCompletedPropertyInfo)
      'AddedBy property schema information
      oAddedByPropertyInfo = New StringValuePropertyInfo
      With oAddedByPropertyInfo
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 20
      End With
      oSchema.Add(oAddedByPropertyInfo)
      'AddedOn property schema information
      oAddedOnPropertyInfo = New DateValuePropertyInfo
      With oAddedOnPropertyInfo
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        ' DateTime.Now is read once, when InitializeSchema runs, so CreateNew sets AddedOn to each
        ' record's own creation time.
        .DefaultValue = System.DateTime.Now
      End With
      oSchema.Add(oAddedOnPropertyInfo)
      'ChangedBy property schema information
      oChangedByPropertyInfo = New StringValuePropertyInfo
      With oChangedByPropertyInfo
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 20
      End With
      oSchema.Add(oChangedByPropertyInfo)
      'ChangedOn property schema information
      oChangedOnPropertyInfo = New DateValuePropertyInfo
      With oChangedOnPropertyInfo
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
      End With
      oSchema.Add(oChangedOnPropertyInfo)
      'ConcurrencyId property schema information
      oConcurrencyIdPropertyInfo = New LongValuePropertyInfo
      With oConcurrencyIdPropertyInfo
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.Value
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        ' Twelve nines, 999,999,999,999, is beyond the Int32 range. That is why this column is
        ' typed Int64 and the property is a Long.
        .MaxValue = 999999999999
      End With
      oSchema.Add(oConcurrencyIdPropertyInfo)
      ' The schema is registered last, after all ten columns have been added to oSchema.
      Schemas.Add(oSchema)
    End Sub
#End Region

#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' Returns the property descriptors of the item type registered for IUserDefinedShptSiteCreation.
    ''' </summary>
    ''' <returns>The PropertyDescriptorCollection of the item type.</returns>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim oMethodInfo As System.Reflection.MethodInfo
      Dim oItemType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedShptSiteCreation))
      ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class of the
      ' item type be found as well.
      oMethodInfo = oItemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
         System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If oMethodInfo Is Nothing Then
        ' With no such method, the descriptors come from standard component-model reflection over
        ' the item type.
        Return System.ComponentModel.TypeDescriptor.GetProperties(oItemType)
      Else
        ' The method is shared, so it is invoked with no target instance and no arguments.
        Return CType(oMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

#End Region

  End Class

End Namespace

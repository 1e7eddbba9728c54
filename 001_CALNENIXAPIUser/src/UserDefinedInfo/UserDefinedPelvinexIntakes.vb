' Manages a collection of intake component records stored in USR_PELVINEX_INTAKE. InitializeClass
' names the collection and resolves its concrete list and item types from their interfaces.
' InitializeSchema reads _ListInterface, so it relies on InitializeClass having set it, and then
' describes every column for the base class. Fill narrows the load to one four-part key. AddNew
' chains CreateNew, Add and Item to return a stamped new record already placed in the list.
Imports System.Collections.Generic
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Collection of intake component records from USR_PELVINEX_INTAKE, keyed by customer,
''' sub-customer, plan and component type.
''' </summary>
<Serializable()> _
Public Class UserDefinedPelvinexIntakes
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedPelvinexIntakes
    
    #Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub    
 
    ''' <summary>
    ''' Passes the organization and organization unit to the base collection.
    ''' </summary>
    Public Sub New(ByVal OrgId as String, ByVal OrgUnitId as String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
   
    ''' <summary>
    ''' A non-empty Name given here is kept, because InitializeClass sets the default name only when
    ''' Name is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub    

    ''' <summary>
    ''' Deserialization constructor with the signature the .NET runtime calls for a serializable
    ''' type.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    #End Region

    #Region " Business Methods "
  
    Protected Overrides Sub InitializeClass()
        ' Fills in the default name only when none was given, for example through the Name and
        ' ParentObject constructor.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedPelvinexIntakes"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
        ' The interfaces are mapped to concrete types at run time through
        ' App.GetAPITypeForInterface. InitializeSchema later uses _ListInterface.FullName as the
        ' schema name.
        Me._ListInterface = GetType(IUserDefinedPelvinexIntakes)
        Me._ListType = _
            CType(App.GetAPITypeForInterface(Me._ListInterface),  System.Type)
         Me._ItemInterface = GetType(IUserDefinedPelvinexIntake)
        Me._ItemType = _
            CType(App.GetAPITypeForInterface(Me._ItemInterface),  System.Type)
    End Sub
    
    ''' <summary>
    ''' Typed indexer; for an index outside 0 to Count minus 1, the getter ends without a Return and
    ''' yields Nothing.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexIntake _
        Implements IUserDefinedPelvinexIntakes.Item
        Get
            ' For example, index 5 in a list of 5 items fails the test and returns Nothing instead
            ' of raising an error.
            If (nIndex  >= 0 And nIndex  < Items.Count) Then Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexIntake)
        End Get
    End Property
    
    ''' <summary>
    ''' The four parameters are the four key columns, keyposition 1 through 4, in the schema below.
    ''' </summary>
    Public Overridable  Overloads Sub Fill(ByVal MasterCustomerId as String, ByVal SubcustomerId as Integer, ByVal PlanId as Long, ByVal ComponentType as String) Implements IUserDefinedPelvinexIntakes.Fill
        ' Clears any criteria left from an earlier call, so only the four values added next
        ' restrict this fill.
        Filter.Reset()
        
        Filter.Add("MasterCustomerId", MasterCustomerId)
        Filter.Add("SubcustomerId", SubcustomerId)
        Filter.Add("PlanId", PlanId)
        ' ComponentType is passed as a code string, though the record property holds an ICode
        ' object.
        Filter.Add("ComponentType", ComponentType)
        
        ' Calls the parameterless base Fill once Filter holds exactly these four criteria.
        Fill()
    End Sub
    
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPelvinexIntake) As Integer Implements IUserDefinedPelvinexIntakes.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Returns the last position after the add; with 2 items before the call it returns 2.
        ' AddNew uses that index to read the new item back.
        Return Me.Count - 1
    End Function
    
    Public Overridable Overloads Function AddNew() As IUserDefinedPelvinexIntake Implements IUserDefinedPelvinexIntakes.AddNew
        ' Creates the stamped item, appends it and returns it through the typed indexer.
        Return Me.Item(Add(CreateNew))
    End Function
    
    ''' <summary>
    ''' Only creates and stamps the item; AddNew is the path that also adds it to the list.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedPelvinexIntake Implements IUserDefinedPelvinexIntakes.CreateNew
        ' The cast to IUserDefinedPelvinexIntake fails if the object from BaseCreateNew does not
        ' implement that interface.
        Dim NewItem As IUserDefinedPelvinexIntake = CType(MyBase.BaseCreateNew(), IUserDefinedPelvinexIntake)
        ' Stamps the creation time on each new record, rather than relying on the schema default,
        ' which is read only once.
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function
    
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPelvinexIntake) Implements IUserDefinedPelvinexIntakes.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

    #End Region

    #Region " Schema "

    ''' <summary>
    ''' Builds one schema that maps each record property to a column of USR_PELVINEX_INTAKE and adds
    ''' it to Schemas at the end.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim si as ISchema
        
        si = New Schema
        si.Name = Me._ListInterface.FullName
        si.ItemCaption = "PELVINEX Intake Component" 
        si.TableName = "USR_PELVINEX_INTAKE"
        si.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        
        Dim MasterCustomerId As StringValuePropertyInfo
        Dim SubcustomerId As IntegerValuePropertyInfo
        Dim PlanId As LongValuePropertyInfo
        Dim ComponentType As CodePropertyInfo
        Dim DateReceived as DateValuePropertyInfo
        Dim AddedBy as StringValuePropertyInfo
        Dim AddedOn as DateValuePropertyInfo
        Dim ChangedBy as StringValuePropertyInfo
        Dim ChangedOn as DateValuePropertyInfo
        Dim ConcurrencyId As LongValuePropertyInfo

        MasterCustomerId = New StringValuePropertyInfo
        With MasterCustomerId
             .Name = "MasterCustomerId"
             .ColumnName = "MASTER_CUSTOMER_ID"
             .Type = GetType(String)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Master Customer Id"
             .Description = "Master Customer Id"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             ' keyposition 1 through 4 make the four-part key; the columns below with keyposition
             ' 0 are not part of it.
             .keyposition = 1
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            ' At most 12 characters, and stored as non-Unicode text, as are the other string
            ' columns.
            .MaxLength =  12
        End With
        CType(si, IPropertyInfoList).Add(MasterCustomerId)
        
        SubcustomerId = New IntegerValuePropertyInfo
        With SubcustomerId
             .Name = "SubcustomerId"
             .ColumnName = "SUB_CUSTOMER_ID"
             .Type = GetType(Integer)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Sub Customer Id"
             .Description = "Sub Customer Id"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             .keyposition = 2
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            .DefaultValue = 0
            .MinValue = 0
            ' Range 0 to 999 with default 0, so a new record starts at sub-customer 0.
            .MaxValue = 999
        End With
        CType(si, IPropertyInfoList).Add(SubcustomerId)
        
        PlanId = New LongValuePropertyInfo
        With PlanId
             .Name = "PlanId"
             .ColumnName = "PLAN_ID"
             .Type = GetType(Long)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Plan Id"
             .Description = "Plan Id"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             .keyposition = 3
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            .DefaultValue = 0
            .MinValue = 0
            ' Twelve nines is above Integer.MaxValue, which is why PlanId is a Long.
            .MaxValue = 999999999999
        End With
        CType(si, IPropertyInfoList).Add(PlanId)
        
        ComponentType = New CodePropertyInfo
        With ComponentType
             .Name = "ComponentType"
             .ColumnName = "COMPONENT_TYPE"
             ' Unlike the value columns, this one is typed as AppCode with PropertyType Code, so
             ' it holds a code object rather than a plain value.
             .Type = GetType(CALNENIX.API.Core.AppCode)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Code
             .Caption = "Component Type"
             .Description = "Component Type"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             ' The fourth and last key part, so two records for the same customer, sub-customer
             ' and plan differ by component type.
             .keyposition = 4
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            ' Valid component codes come from the PELVINEX_INTAKE_COMPONENTS code list of the USR
            ' subsystem.
            .Parameters.Add(new CodeParameter("Subsystem", "USR", False))
            .Parameters.Add(new CodeParameter("Type", "PELVINEX_INTAKE_COMPONENTS", False))
        End With
        CType(si, IPropertyInfoList).Add(ComponentType)
        
        DateReceived = New DateValuePropertyInfo
        With DateReceived
             .Name = "DateReceived"
             .ColumnName = "DATE_RECEIVED"
             .Type = GetType(Date)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Date Received"
             .Description = "Date Received"
             .IsValueType = True
             ' DateReceived is the only non-key field that is optional and has no default.
             .IsRequired = False
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        End With
        CType(si, IPropertyInfoList).Add(DateReceived)
        
        AddedBy = New StringValuePropertyInfo
        With AddedBy
             .Name = "AddedBy"
             .ColumnName = "ADDOPER"
             .Type = GetType(String)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Added By"
             .Description = "Added By"
             .IsValueType = True
             ' Required, with up to 20 characters; the matching ChangedBy and ChangedOn are
             ' optional, as a record may never have been modified.
             .IsRequired = True
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            .MaxLength =  20
        End With
        CType(si, IPropertyInfoList).Add(AddedBy)
        
        AddedOn = New DateValuePropertyInfo
        With AddedOn
             .Name = "AddedOn"
             .ColumnName = "ADDDATE"
             .Type = GetType(Date)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Added On"
             .Description = "Added On"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn each time
            ' a record is created.
            .DefaultValue = Date.Now
        End With
        CType(si, IPropertyInfoList).Add(AddedOn)
        
        ChangedBy = New StringValuePropertyInfo
        With ChangedBy
             .Name = "ChangedBy"
             .ColumnName = "MODOPER"
             .Type = GetType(String)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Modified By"
             .Description = "Modified By"
             .IsValueType = True
             .IsRequired = False
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            .MaxLength =  20
        End With
        CType(si, IPropertyInfoList).Add(ChangedBy)
        
        ChangedOn = New DateValuePropertyInfo
        With ChangedOn
             .Name = "ChangedOn"
             .ColumnName = "MODDATE"
             .Type = GetType(Date)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Modified On"
             .Description = "Modified On"
             .IsValueType = True
             .IsRequired = False
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        End With
        CType(si, IPropertyInfoList).Add(ChangedOn)
        
        ConcurrencyId = New LongValuePropertyInfo
        With ConcurrencyId
             .Name = "ConcurrencyId"
             .ColumnName = "CONCURRENCY_ID"
             .Type = GetType(Long)
             .PropertyType= CALNENIX.Enumerations.PropertyTypeEnum.Value
             .Caption = "Concurrency Id"
             .Description = "Concurrency Id"
             .IsValueType = True
             .IsRequired = True
             .Unicode =  False
             .keyposition = 0
             .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            ' Required, with default 0 and the same 0 to 999999999999 range as PlanId.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        CType(si, IPropertyInfoList).Add(ConcurrencyId)
        
        ' Registers the schema only after every property entry has been added.
        Me.Schemas.Add(si)
    End Sub        

    ''' <summary>
    ''' Returns the property descriptors of the concrete item type that App resolves for
    ''' IUserDefinedPelvinexIntake.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim type As System.Type
        Dim methodInfo As System.Reflection.MethodInfo
        Dim properties As System.ComponentModel.PropertyDescriptorCollection
        type = App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexIntake))
        ' FlattenHierarchy lets the lookup also find a public static PropertyDescriptors method
        ' declared on a base class.
        methodInfo =  type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
        
        If methodInfo is Nothing Then
            ' With no such method, it falls back to the public properties that TypeDescriptor
            ' reports for the type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(type)
        Else
            ' Invokes the static method with no target and no arguments, and casts the result.
            properties = CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            Return properties
        End If        
        
    End Function
           
    #End Region

End Class
End Namespace

Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX.API.Shared
Imports CALNENIX.API.Core
Imports CALNENIX.API.Interfaces

Namespace UserDefinedInfo


    ''' <summary>

    ''' This module defines a collection class on the IUserDefinedObnoraViewMelsalinProjectusertimes interface.

    ''' This collection can contain zero or more IUserDefinedObnoraViewMelsalinProjectusertime objects.

    ''' </summary>

    ''' <remarks></remarks>

    <Serializable> _
    Public Class UserDefinedObnoraViewMelsalinProjectusertimes
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewMelsalinProjectusertimes


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <remarks></remarks>

        Public Sub New()

            MyBase.New()

        End Sub


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <param name="OrgId">

        ''' Required. Component organization code 

        ''' </param>

        ''' <param name="OrgUnitId">

        ''' Required. Component org unit code

        ''' </param>

        ''' <remarks></remarks>

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <param name="Name">

        ''' Required.  Client defined name.

        ''' </param>

        ''' <param name="ParentObject">

        ''' Optional.  The client defined IBusinessObject object into which this collection is nested.

        ''' </param>

        ''' <remarks></remarks>

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub


        ''' <summary>

        ''' Serialization Constructor

        ''' </summary>

        ''' <param name="info">Serialization information</param>

        ''' <param name="context">Serialization context</param>

        ''' <remarks></remarks>

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub


        ''' <summary>

        ''' This overridden method is called at construction time to 

        ''' initialize class level variables.

        ''' </summary>

        ''' <remarks></remarks>

        Protected Overrides Sub InitializeClass()

            ' A name passed to a constructor is kept. The type's own name is used only when none
            ' was given.
            If Name.Length = 0 Then
                Name = "UserDefinedObnoraViewMelsalinProjectusertimes"
            End If
            Me.CALNENIXNamespace = Enumerations.NamespaceEnum.User
            _ListInterface = GetType(IUserDefinedObnoraViewMelsalinProjectusertimes)
            ' Each concrete type is found from its interface, so the interface field must be
            ' assigned before the lookup that reads it.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewMelsalinProjectusertime)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub


        ''' <summary>

        ''' Returns a reference to the IUserDefinedObnoraViewMelsalinProjectusertime object stored at nIndex in the collection.

        ''' </summary>

        ''' <value>

        ''' Required.  An integer containing the ordinal position in the collection 

        ''' of the object to be returned.

        ''' </value>

        ''' <returns>

        ''' Returns a reference to the IUserDefinedObnoraViewMelsalinProjectusertime object stored at nIndex in 

        ''' the collection if it exists and nothing otherwise.

        ''' </returns>

        ''' <remarks></remarks>

        Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMelsalinProjectusertime Implements IUserDefinedObnoraViewMelsalinProjectusertimes.Item
            Get

                ' An index below zero or at or past Count returns Nothing rather than throwing.
                ' With 3 items, indexes 0 to 2 return an item, and 3 or -1 return Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If

            End Get
        End Property


        ''' <summary>

        ''' Populates the Items collection with IUserDefinedObnoraViewMelsalinProjectusertime objects

        ''' </summary>

        ''' <param name="ProjectId"><c>Long</c> containing first key value used to Fill collection</param>

        ''' <param name="StaffUserId"><c>String</c> containing second key value used to Fill collection</param>

        ''' <remarks>

        ''' This collection has a compound key.

        ''' </remarks>

        Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, _
                                              ByVal StaffUserId As String) Implements IUserDefinedObnoraViewMelsalinProjectusertimes.Fill

            ' Clears criteria from any earlier call. Without it, keys from a previous Fill would
            ' stay in the filter alongside the new pair.
            Filter.Reset()
            ' The Long key is turned into text for the filter. For example, 42 becomes "42". The
            ' filter names match the Name values given in InitializeSchema.
            Filter.Add("ProjectId", CType(ProjectId, String))
            Filter.Add("StaffUserId", StaffUserId)
            ' The parameterless Fill runs against the filter built above, so the two Add calls
            ' must come before it.
            Fill()

        End Sub


        ''' <summary>

        ''' Adds a reference to an object to this collection's Items collection.

        ''' </summary>

        ''' <param name="Item">

        ''' Required.  An reference to an IUserDefinedObnoraViewMelsalinProjectusertime object to be 

        ''' added to this collection.

        ''' </param>

        ''' <returns>

        ''' Returns the ordinal position within the collection of the object added.

        ''' </returns>

        ''' <remarks></remarks>

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMelsalinProjectusertime) As Integer Implements IUserDefinedObnoraViewMelsalinProjectusertimes.Add

            MyBase.Add(Item)
            ' Reports the last position as the new item's index. With three items before the call,
            ' this returns 3.
            Return Me.Count - 1

        End Function


        ''' <summary>

        ''' Creates a new instance of the collection's item type and adds the 

        ''' object to this collection's object list.

        ''' </summary>

        ''' <returns>An interface to the newly instantiated IUserDefinedObnoraViewMelsalinProjectusertime object</returns>

        ''' <remarks></remarks>

        Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewMelsalinProjectusertime Implements IUserDefinedObnoraViewMelsalinProjectusertimes.AddNew

            ' The new object is read back through Item at the index Add reported. An index out of
            ' range there would yield Nothing.
            Return Me(Add(CreateNew))

        End Function


        ''' <summary>

        ''' Creates a new instance of the collection's item type.

        ''' </summary>

        ''' <returns>An interface to the newly instantiated IUserDefinedObnoraViewMelsalinProjectusertime object</returns>

        ''' <remarks></remarks>

        Public Overloads Function CreateNew() As IUserDefinedObnoraViewMelsalinProjectusertime Implements IUserDefinedObnoraViewMelsalinProjectusertimes.CreateNew

            ' CType throws InvalidCastException if the base creates an object that does not
            ' implement the item interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewMelsalinProjectusertime)

        End Function


        ''' <summary>

        ''' Removes a IUserDefinedObnoraViewMelsalinProjectusertime object from the collection's Items collection.

        ''' </summary>

        ''' <param name="Item">Required. An interface to the IUserDefinedObnoraViewMelsalinProjectusertime object to be removed</param>

        ''' <remarks></remarks>

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMelsalinProjectusertime) Implements IUserDefinedObnoraViewMelsalinProjectusertimes.Remove

            MyBase.Remove(Item)

        End Sub


        ''' <summary>

        ''' Builds the collection level schema information needed to populate the 

        ''' underlying database pursuant to the Fill and Save methods 

        ''' on the List and object level.

        ''' </summary>

        ''' <remarks></remarks>

        Protected Overrides Sub InitializeSchema()

            Dim newSchema As ISchema
            Dim propInfo As StringValuePropertyInfo
            Dim valuePropInfo As ValuePropertyInfo

            newSchema = New Schema
            ' Relies on _ListInterface being set in InitializeClass. If it were still Nothing,
            ' reading FullName would throw.
            newSchema.Name = _ListInterface.FullName
            newSchema.ItemCaption = "USR_OBNORA_VW_MELSALIN_ProjectUserTime"
            newSchema.TableName = "USR_OBNORA_VW_MELSALIN_ProjectUserTime"
            ' The item class exposes only read-only properties, in line with the data coming from
            ' a view.
            newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            'ProjectId (ValuePropertyInfo(Of Long))
            valuePropInfo = New LongValuePropertyInfo
            With CType(valuePropInfo, LongValuePropertyInfo)
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProjectId and StaffUserId are key positions 1 and 2, which form the compound
                ' key. This is the same order the Fill overload takes its arguments in. Position 0
                ' marks the columns outside the key.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' The default and the minimum are both 0, so negative ids fall outside the
                ' declared range. Twelve nines is well inside the Long range.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            newSchema.Add(valuePropInfo)

            'StaffUserId (ValuePropertyInfo(Of String))
            propInfo = New StringValuePropertyInfo
            With propInfo
                .Name = "StaffUserId"
                .ColumnName = "STAFF_USER_ID"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Staff User Id"
                .Description = "Staff User Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Key values longer than 20 characters exceed the declared column length.
                .MaxLength = 20
            End With
            newSchema.Add(propInfo)

            'StaffName (ValuePropertyInfo(Of String))
            propInfo = New StringValuePropertyInfo
            With propInfo
                .Name = "StaffName"
                .ColumnName = "STAFF_NAME"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Staff Name"
                .Description = "Staff Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' StaffName allows up to 80 characters, and no value is required.
                .MaxLength = 80
            End With
            newSchema.Add(propInfo)

            'TotalHours (ValuePropertyInfo(Of Decimal))
            valuePropInfo = New DecimalValuePropertyInfo
            With CType(valuePropInfo, DecimalValuePropertyInfo)
                .Name = "TotalHours"
                .ColumnName = "TOTAL_HOURS"
                .Type = GetType(Decimal)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Total Hours"
                .Description = "Total Hours"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                ' The range is symmetric, so the schema accepts negative totals. The D suffix
                ' makes both limits Decimal literals, matching the property type.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            newSchema.Add(valuePropInfo)

            ' The schema is registered only once all four properties have been added to it.
            Schemas.Add(newSchema)

        End Sub


        ''' <summary>

        ''' Returns a property descriptor collection containing the property descriptors for

        ''' the properties of the business object.

        ''' </summary>

        ''' <returns></returns>

        ''' <remarks>

        ''' PropertyDescriptors is implemented as a shared/static method on each business object

        ''' The method should be defined as

        ''' public Shared Function PropertyDescriptors() As Global.System.ComponentModel.PropertyDescriptorCollection

        ''' </remarks>

        Public Shared Function PropertyDescriptors() As Global.System.ComponentModel.PropertyDescriptorCollection
            'Implemented as a Shared method on the BO
            Dim t As Type
            Dim m As System.Reflection.MethodInfo
            ' The lookup matches by name only and includes inherited public static members. Invoke
            ' is given Nothing for both target and arguments, so it only suits a static method
            ' that takes no parameters.
            t = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewMelsalinProjectusertime))
            m = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
            ' With no such shared method on the item type, the descriptors come from ordinary
            ' reflection over the type's properties.
            If m Is Nothing Then
                Return TypeDescriptor.GetProperties(t)
            Else
                Return CType(m.Invoke(Nothing, Nothing), Global.System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function


    End Class


    ''' <summary>

    ''' This module defines a IUserDefinedObnoraViewMelsalinProjectusertime BusinessObject. 

    ''' </summary>

    ''' <remarks></remarks>

    <Serializable> _
    Public Class UserDefinedObnoraViewMelsalinProjectusertime
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewMelsalinProjectusertime
        
        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <remarks></remarks>

        Public Sub New()

            MyBase.New()

        End Sub


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <param name="Container">

        ''' Required.  A reference to the collection instantiating this object.

        ''' </param>

        ''' <remarks></remarks>

        Public Sub New(ByVal Container As IBusinessObjectCollection)

            ' The object starts with no DataRow. Values come from a row only through the
            ' constructor that takes one.
            MyBase.New(Container, Nothing)

        End Sub


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <param name="Container">

        ''' Required.  A reference to the collection instantiating this object.

        ''' </param>

        ''' <param name="Row">

        ''' Required.  A reference to a DataRow containing 

        ''' the values with which to initialze the object.

        ''' </param>

        ''' <remarks></remarks>

        Public Sub New(ByVal Container As IBusinessObjectCollection, _
                             ByVal Row As DataRow)

            MyBase.New(Container, Row)

        End Sub


        ''' <summary>

        ''' Constructor

        ''' </summary>

        ''' <param name="Schema">

        ''' Required.  A reference to an object containing the schema information that describes this IUserDefinedObnoraViewMelsalinProjectusertime object.

        ''' </param>

        ''' <remarks></remarks>

        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub


        ''' <summary>

        ''' Serialization Constructor

        ''' </summary>

        ''' <param name="info">Serialization information</param>

        ''' <param name="context">Serialization context</param>

        ''' <remarks></remarks>

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub


        ''' <summary>

        ''' Gets the value of ProjectId

        ''' </summary>

        ''' <value></value>

        ''' <returns>The value of ProjectId</returns>

        ''' <remarks></remarks>

        Public Overridable ReadOnly Property ProjectId() As Long Implements IUserDefinedObnoraViewMelsalinProjectusertime.ProjectId
            Get
                ' CType of Nothing to Long gives 0, so a missing value reads as 0. A DBNull value
                ' would throw instead.
                Return CType(Getter("ProjectId"), Long)
            End Get
        End Property


        ''' <summary>

        ''' Gets the value of StaffUserId

        ''' </summary>

        ''' <value></value>

        ''' <returns>The value of StaffUserId</returns>

        ''' <remarks></remarks>

        Public Overridable ReadOnly Property StaffUserId() As String Implements IUserDefinedObnoraViewMelsalinProjectusertime.StaffUserId
            Get
                ' CType of Nothing to String stays Nothing, so callers can receive Nothing here.
                Return CType(Getter("StaffUserId"), String)
            End Get
        End Property


        ''' <summary>

        ''' Gets the value of StaffName

        ''' </summary>

        ''' <value></value>

        ''' <returns>The value of StaffName</returns>

        ''' <remarks></remarks>

        Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewMelsalinProjectusertime.StaffName
            Get
                ' StaffName is not required by the schema, so Nothing is a possible result.
                Return CType(Getter("StaffName"), String)
            End Get
        End Property


        ''' <summary>

        ''' Gets the value of TotalHours

        ''' </summary>

        ''' <value></value>

        ''' <returns>The value of TotalHours</returns>

        ''' <remarks></remarks>

        Public Overridable ReadOnly Property TotalHours() As Decimal Implements IUserDefinedObnoraViewMelsalinProjectusertime.TotalHours
            Get
                ' As with ProjectId, Nothing converts to 0. TotalHours is not required, so an
                ' absent total and a zero total look the same here.
                Return CType(Getter("TotalHours"), Decimal)
            End Get
        End Property


    End Class


End Namespace

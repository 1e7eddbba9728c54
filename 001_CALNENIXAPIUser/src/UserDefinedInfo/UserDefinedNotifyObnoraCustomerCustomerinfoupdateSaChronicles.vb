Imports System.ComponentModel
Imports System.Reflection

Namespace UserDefinedInfo
    ''' <summary>
    ''' Represents a collection of UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles business objects contained within the system.
    ''' </summary>
    ''' <remarks>
    ''' A generated API collection object.  Generated from USR_NOTIFY_OBNORA_CUS_CustomerInfoUpdate_SA_CHRONICLE 
    ''' database table.
    ''' </remarks>
    <Serializable()> _
    Public Class UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles

        ''' <summary>
        ''' Sets nothing itself; the base parameterless constructor runs implicitly, so the
        ''' collection starts with no name, organization or parent.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Constructs a new collection object providing the security organization and organization unit.
        ''' </summary>
        ''' <remarks>
        ''' Most collections have a security organization and organization that segregate the rows
        ''' in the table.
        ''' </remarks>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' Both ids go to the base unchanged; nothing here checks them for Nothing or empty
            ' values.
            MyBase.new(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Constructs a new collection object providing the object name and parent object.
        ''' </summary>
        ''' <remarks>
        ''' Secondary constructor sets data dictionary object name and parent object.
        ''' </remarks>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.new(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' Constructs a new collection object providing the serialization info and streaming context objects.
        ''' </summary>
        ''' <remarks>
        ''' Used in .NET Remoting, the serialization info and streaming context objects are used
        ''' to carry the properties of the collection set in a remote space.
        ''' </remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)

        End Sub

        ''' <summary>
        ''' Sets up a reference to the list type, the list interface, the item type, the item interface,
        ''' and the namespace name.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A default name is filled in only when none was given, so a name passed through the
            ' Name and ParentObject constructor is kept. Name must not be Nothing here, because
            ' Length is read from it directly.
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles"
            End If
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            ' The interface must be assigned before the next line, which resolves the concrete
            ' list type from it. InitializeSchema also reads its FullName later.
            Me._ListInterface = GetType(IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles)
            Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
            ' The item interface is set first and the concrete type is resolved from it.
            ' PropertyDescriptors resolves the same interface on its own, so the two must stay in
            ' step.
            Me._ItemInterface = GetType(IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle)
            Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
        End Sub

        ''' <summary>
        ''' Returns an object implementing the IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle interface.
        ''' </summary>
        ''' <remarks>
        ''' Use this property to access individual child objects within the collection.
        ''' </remarks>
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles.Item
            Get
                ' An index outside 0 to Count - 1 returns Nothing instead of throwing. With three
                ' items, both -1 and 3 give Nothing, so callers must check the result. Both
                ' comparisons always run, because And does not short-circuit.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Adds an object that implements the IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle interface.
        ''' </summary>
        ''' <remarks>
        ''' Use this method to add a new child to the collection of UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle objects.
        ''' </remarks>
        Public Overridable Function Add(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle) As Integer Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles.Add
            ' CType throws InvalidCastException if the item does not also implement
            ' IBusinessObject, and then nothing is added.
            MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
            ' The returned index holds only if the base Add appends at the end. Adding to an empty
            ' collection makes Count 1, so this returns 0.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles.AddNew
            ' CreateNew does not add the object. It is added here and then read back through the
            ' index that Add returns.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Creates a new object implementing the IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle interface.
        ''' </summary>
        ''' <remarks>
        ''' Creates a new UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle object, but does not add it to the collection.
        ''' </remarks>
        Public Overloads Function CreateNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles.CreateNew
            Return MyBase.BaseCreateNew()
        End Function

        ''' <summary>
        ''' Removes an object implementing the IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle interface.
        ''' </summary>
        ''' <remarks>
        ''' Use this method to remove the specified UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle object from the collection.
        ''' </remarks>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle) Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles.Remove
            ' The same cast as in Add applies. An item that does not implement IBusinessObject
            ' throws before anything is removed.
            MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
        End Sub

        ''' <summary>
        ''' Sets default schema information for the UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles collection, the name of the
        ''' object, and the table that it references.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim Schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
            ' The schema is keyed by the full name of the list interface, so InitializeClass must
            ' already have set it.
            Schema.Name = Me._ListInterface.FullName
            ' The caption and the table name are the same mixed-case literal, so a table rename
            ' has to change both, keeping the same case in each.
            Schema.ItemCaption = "USR_NOTIFY_OBNORA_CUS_CustomerInfoUpdate_SA_CHRONICLE"
            Schema.TableName = "USR_NOTIFY_OBNORA_CUS_CustomerInfoUpdate_SA_CHRONICLE"
            Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
            ' This appends to the existing Schemas list rather than replacing it.
            Me.Schemas.Add(Schema)
        End Sub


        ''' <summary>
        ''' Returns a PropertyDescriptorCollection containing the data dictionary property descriptors for
        ''' the UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle object.
        ''' </summary>
        ''' <remarks>
        ''' This method is useful for obtaining a list of the properties available in a UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle
        ''' object.  The property descriptors can be used to set more information about the property
        ''' for purposes of dynamic form design.
        ''' </remarks>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim pi As MethodInfo
            ' The concrete item type is resolved at call time, so this shared method needs no
            ' collection instance.
            Dim oType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle))
            ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class
            ' of the item type be found as well.
            pi = oType.GetMethod("PropertyDescriptors", _
                BindingFlags.Static Or BindingFlags.Public Or _
                BindingFlags.FlattenHierarchy)
            ' Without such a method, the component-model properties of the concrete type are
            ' returned instead.
            If pi Is Nothing Then
                Return TypeDescriptor.GetProperties(oType)
            End If
            ' The static method is called with no target and no arguments. Its Object result is
            ' converted on return, so it must be a PropertyDescriptorCollection or the conversion
            ' throws.
            Return pi.Invoke(Nothing, Nothing)
        End Function


    End Class


    ''' <summary>
    ''' Represents a data dictionary predefined business object within the system.
    ''' </summary>
    ''' <remarks>
    ''' This object is based on the data dictionary definitions for the table 
    ''' USR_NOTIFY_OBNORA_CUS_CustomerInfoUpdate_SA_CHRONICLE.
    ''' </remarks>
    <Serializable()> _
    Public Class UserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle


        ''' <summary>
        ''' Sets nothing itself; the base parameterless constructor runs implicitly.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Constructs a new business object providing the container that the object is to be added to.
        ''' </summary>
        ''' <remarks>
        ''' Most of the time, an instance of a business object will be created by a collection when the
        ''' client calls the CreateNew method.  The collection always passes a reference to itself
        ''' so that the business object can ask it for information it needs about relationships, for example,
        ''' to perform business rules.
        ''' </remarks>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            ' Passes Nothing as the row to the same base constructor that the row overload uses.
            MyBase.New(Container, Nothing)

        End Sub

        ''' <summary>
        ''' Constructs a new business object providing the container that the object is to be added to
        ''' and the data row to be filled by this object.
        ''' </summary>
        ''' <remarks>
        ''' Most of the time, an instance of a business object will be created by a collection when the
        ''' client calls the CreateNew method.  The collection always passes a reference to itself
        ''' so that the business object can ask it for information it needs about relationships, for example,
        ''' to perform business rules.  This form of the constructor is always used when the object is 
        ''' being deserialzed from the database.
        ''' </remarks>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' The row goes to the base unchanged; this class declares no fields of its own.
            MyBase.new(Container, Row)

        End Sub

        ''' <summary>
        ''' Constructs a new business object providing the schema definition for the object to load.
        ''' </summary>
        ''' <remarks>
        ''' This constructor is used to create an object by loading the definition from the data dictionary
        ''' at runtime.
        ''' </remarks>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.new(Schema)

        End Sub

        ''' <summary>
        ''' Constructs a new business object providing the serialization info and streaming context that
        ''' holds the object information serialized over the remote connection.
        ''' </summary>
        ''' <remarks>
        ''' This constructor is used to create an instance of the object from the serialized form that
        ''' came over the .NET remoting connection.
        ''' </remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)

        End Sub

     End Class


End Namespace

' Maintains a typed, serializable list of web form request records built on a shared business
' object collection. InitializeClass names the list and resolves the concrete list and item types
' from their interfaces through App. InitializeSchema maps each item property to a column of
' USR_WEB_FORM_REQUEST, with RequestId as the only key. Fill(RequestId) narrows the shared Filter
' and then runs the parameterless Fill. CreateNew stamps AddedOn and Add appends the item, and
' AddNew chains the two. PropertyDescriptors exposes the item type's property metadata.
Imports CALNENIX.API.Core
Namespace UserDefinedInfo

#Region "Web Form Request"

    ''' <summary>
    ''' The Serializable attribute works together with the SerializationInfo constructor below,
    ''' which lets the base class rebuild its state when an instance is deserialized.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedWebFormRequests
        Inherits BusinessObjectCollection
        Implements IUserDefinedWebFormRequests

#Region " Class Construction "

        ''' <summary>
        ''' The parameterless constructor has no body, so only the base class's own parameterless
        ''' construction runs.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the organization and organization unit ids to the base class, which keeps them.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' A name given here is kept by InitializeClass, which supplies the default name only when
        ''' Name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; the base class restores its state from info and context.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Sets the list and item interfaces and asks App for the concrete type registered for
        ''' each, so the types used here follow App's interface mapping. InitializeSchema reads
        ''' _ListInterface for the schema name, so it depends on this method having set that field.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A name already set, for example through the named constructor, is left unchanged.
            If Name.Length = 0 Then Name = "UserDefinedWebFormRequests"
            CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedWebFormRequests
            _ListInterface = GetType(IUserDefinedWebFormRequests)
            ' _ListInterface has to be assigned before this lookup, and _ItemInterface before the
            ' one two lines down, because each lookup reads that field.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedWebFormRequest)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' Typed indexer that returns Nothing instead of throwing when the index is out of range.
        ''' With three items, indexes 0 to 2 return items, while -1 or 3 return Nothing, so callers
        ''' must check for Nothing.
        ''' </summary>
        Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebFormRequest Implements IUserDefinedWebFormRequests.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedWebFormRequest)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads the items for one request id. Filter.Reset clears any earlier criteria, so only
        ''' this id applies. CStr turns the Long into the text the filter takes, so 42 becomes "42".
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal RequestId As Long) Implements IUserDefinedWebFormRequests.Fill
            Filter.Reset()
            Filter.Add("RequestId", CStr(RequestId))
            Fill()
        End Sub

        ''' <summary>
        ''' Hands the item to the base Add and returns Count - 1, the last position. With two items
        ''' before the call, Count becomes three and the method returns 2.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedWebFormRequest) As Integer Implements IUserDefinedWebFormRequests.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        ''' <summary>
        ''' Creates an item, appends it, and then reads it back by the index that Add returned. The
        ''' caller therefore gets the entry now held in the list.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedWebFormRequest Implements IUserDefinedWebFormRequests.AddNew
            Return Me(Add(CreateNew))
        End Function

        ''' <summary>
        ''' Builds an item but does not put it in the list; the caller must pass it to Add, or use
        ''' AddNew instead. AddedOn is set to the current time on each call.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedWebFormRequest Implements IUserDefinedWebFormRequests.CreateNew
            ' If the base class builds an object that does not implement
            ' IUserDefinedWebFormRequest, DirectCast throws an InvalidCastException.
            Dim NewItem As IUserDefinedWebFormRequest = DirectCast(MyBase.BaseCreateNew(), IUserDefinedWebFormRequest)
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function

        ''' <summary>
        ''' Shadows hides the base Remove overloads behind one that takes the typed item interface;
        ''' the work is still done by the base Remove.
        ''' </summary>
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedWebFormRequest) Implements IUserDefinedWebFormRequests.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region " Methods to implement in class templates "

        ''' <summary>
        ''' Describes the item's seventeen properties, each with its column, type, caption, required
        ''' flag, key position and access level. They are added in order to one Schema, which is
        ''' registered only at the end.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim sch As ISchema
            sch = New Schema

            ' The schema takes the full name of the list interface, not of this class.
            sch.Name = _ListInterface.FullName
            sch.ItemCaption = "Web Form Request"
            sch.TableName = "USR_WEB_FORM_REQUEST"
            sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            ' RequestId is the only property with KeyPosition 1, so it alone forms the key.
            ' Fill(RequestId) filters on this same property name.
            Dim RequestId As LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With RequestId
                .Name = "RequestId"
                .ColumnName = "REQUEST_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Request Id"
                .Description = "Request Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .DefaultValue = 0
                .MinValue = 0
                ' MaxValue is twelve nines, which fits in a Long, so the allowed range is 0 to
                ' 999999999999, with 0 as the default.
                .MaxValue = 999999999999
            End With
            sch.Add(RequestId)

            ' FirstName through Comments share the same settings: optional, non-Unicode, read-only
            ' strings of at most 8000 characters, differing only in name, column and caption.
            Dim FirstName As New StringValuePropertyInfo
            With FirstName
                .Name = "FirstName"
                .ColumnName = "FIRST_NAME"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "First Name"
                .Description = "First Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(FirstName)

            Dim LastName As New StringValuePropertyInfo
            With LastName
                .Name = "LastName"
                .ColumnName = "LAST_NAME"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Last Name"
                .Description = "Last Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(LastName)

            Dim Organization As New StringValuePropertyInfo
            With Organization
                .Name = "Organization"
                .ColumnName = "ORGANIZATION"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Organization"
                .Description = "Organization"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(Organization)

            Dim MailingAddress As New StringValuePropertyInfo
            With MailingAddress
                .Name = "MailingAddress"
                .ColumnName = "MAILING_ADDRESS"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Mailing Address"
                .Description = "Mailing Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(MailingAddress)

            Dim City As New StringValuePropertyInfo
            With City
                .Name = "City"
                .ColumnName = "CITY"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "City"
                .Description = "City"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(City)

            Dim State As New StringValuePropertyInfo
            With State
                .Name = "State"
                .ColumnName = "STATE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "State"
                .Description = "State"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(State)

            Dim Zip As New StringValuePropertyInfo
            With Zip
                .Name = "Zip"
                .ColumnName = "ZIP"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Zip"
                .Description = "Zip"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(Zip)

            Dim Phone As New StringValuePropertyInfo
            With Phone
                .Name = "Phone"
                .ColumnName = "PHONE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Phone"
                .Description = "Phone"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(Phone)

            Dim Email As New StringValuePropertyInfo
            With Email
                .Name = "Email"
                .ColumnName = "EMAIL"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Email"
                .Description = "Email"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(Email)

            Dim Comments As New StringValuePropertyInfo
            With Comments
                .Name = "Comments"
                .ColumnName = "COMMENTS"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Comments"
                .Description = "Comments"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 8000
            End With
            sch.Add(Comments)

            ' Category is the only code-typed property; its type is AppCode, and its two
            ' CodeParameter entries carry the Subsystem value WEB and the Type value WEB_REQUEST.
            Dim Category As New CodePropertyInfo
            With Category
                .Name = "Category"
                .ColumnName = "CATEGORY"
                .Type = GetType(AppCode)
                .PropertyType = Enumerations.PropertyTypeEnum.Code
                .Caption = "Category"
                .Description = "Category"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))
                .Parameters.Add(New CodeParameter("Type", "WEB_REQUEST", False))
            End With
            sch.Add(Category)

            ' AddedBy maps to the ADDOPER column and is required, with at most 20 characters.
            ' ChangedBy below maps to MODOPER with the same length but is optional.
            Dim AddedBy As New StringValuePropertyInfo
            With AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 20
            End With
            sch.Add(AddedBy)

            ' AddedOn is required and maps to ADDDATE; CreateNew also assigns it directly.
            Dim AddedOn As New DateValuePropertyInfo
            With AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' each item's own creation time.
                .DefaultValue = Date.Now
            End With
            sch.Add(AddedOn)

            Dim ChangedBy As New StringValuePropertyInfo
            With ChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 20
            End With
            sch.Add(ChangedBy)

            ' ChangedOn is optional and, unlike AddedOn, has no default value.
            Dim ChangedOn As New DateValuePropertyInfo
            With ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
            End With
            sch.Add(ChangedOn)

            ' ConcurrencyId is a required Long with the same 0 to 999999999999 range and default
            ' of 0 as RequestId, but a KeyPosition of 0, so it is not part of the key.
            Dim ConcurrencyId As New LongValuePropertyInfo
            With ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            sch.Add(ConcurrencyId)

            ' The schema joins the Schemas collection only after all seventeen property
            ' descriptions have been added.
            Schemas.Add(sch)

        End Sub

        ''' <summary>
        ''' Shared lookup of the item type's property metadata. It first looks for a public static
        ''' PropertyDescriptors method on the resolved item type, including inherited ones, and
        ''' falls back to the type's component model properties when none exists.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim t As Type = App.GetAPITypeForInterface(GetType(IUserDefinedWebFormRequest))
            Dim m As System.Reflection.MethodInfo
            ' FlattenHierarchy lets a static method declared on a base of the item type be found.
            ' If more than one public static overload with this name exists, GetMethod throws an
            ' AmbiguousMatchException.
            m = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)
            If m Is Nothing Then
                ' With no such method, the descriptors come from TypeDescriptor for the item type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(t)
            Else
                ' Both arguments to Invoke are Nothing: there is no instance because the method is
                ' static, and no arguments because it takes none. DirectCast then requires the
                ' method to return a PropertyDescriptorCollection.
                Return DirectCast(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region


    End Class

#End Region

End Namespace

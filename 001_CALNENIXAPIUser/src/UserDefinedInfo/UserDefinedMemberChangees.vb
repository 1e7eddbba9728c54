' Defines the collection class for USR_MEMBER_CHANGES rows, which holds and loads membership
' change records, each exposed through IUserDefinedMemberChanges. InitializeClass maps the list
' and item interfaces to the concrete types registered with [Global].App. InitializeSchema then
' describes the table's twelve columns, using the _ListInterface value that InitializeClass sets,
' so that call must come first. Fill narrows the load to one composite key of customer,
' sub-customer and change id. CreateNew, Add and AddNew build typed items, stamp their creation
' time and return them by index.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.Core
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
    ''' <summary>
    ''' Represents the concrete implementation of a class for the [USR] USR_MEMBER_CHANGES table entity.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMemberChangees
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedMemberChangees

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Forwards the organization and organization unit ids to BusinessObjectCollection without
        ''' checking them.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Gives the collection a name and a parent business object. InitializeClass replaces the
        ''' name only when it is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' This constructor has the signature .NET serialization calls for a Serializable class
        ''' that rebuilds itself from SerializationInfo. All the work is done by the base class.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Sets the metadata the base collection uses to find its types. The concrete list and item
        ''' types are looked up from their interfaces at run time, not named directly, so whatever
        ''' [Global].App maps each interface to is the type that gets created.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Keeps any name passed to a constructor and falls back to the class name only when
            ' none was given.
            If Name.Length = 0 Then
                Name = "UserDefinedMemberChangees"
            End If
            ' Ties the collection to the USR_MembershipHistory namespace value.
            CALNENIXNamespace = NamespaceEnum.USR_MembershipHistory
            _ListInterface = GetType(IUserDefinedMemberChangees)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedMemberChanges)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        ''' <summary>
        ''' Gets the item at the specified index
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMemberChanges Implements IUserDefinedMemberChangees.Item
            Get
                ' Both bounds are checked, so a negative index or one at or past Count returns
                ' Nothing instead of throwing. For example, with 3 items, index 3 and index -1
                ' both return Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedMemberChanges)
                End If
                ' Callers must be ready for Nothing. AddNew depends on this indexer too.
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Fills the collection using the specified key arguments.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long) Implements IUserDefinedMemberChangees.Fill
            ' Clears earlier criteria first, so a second Fill call does not AND its keys onto
            ' those left over from the first.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            Filter.Add("SubcustomerId", SubcustomerId)
            ' The three filter names match the schema properties whose KeyPosition is 1, 2 and 3,
            ' so one call targets a single composite key.
            Filter.Add("ChangeId", ChangeId)
            ' Calls the parameterless Fill overload, which runs the load with the Filter just
            ' built.
            Fill()
        End Sub

        ''' <summary>
        ''' Adds the item to the collection.
        ''' </summary>
        ''' <param name="Item">IUserDefinedMemberChanges to add.</param>
        ''' <returns>Index of item added.</returns>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMemberChanges) As Integer Implements IUserDefinedMemberChangees.Add
            ' The item is passed straight to the base collection. No interface check or duplicate
            ' check is done here.
            MyBase.Add(Item)
            ' The returned index assumes the base Add appends to the end. For example, adding to a
            ' 2-item collection makes Count 3 and returns 2.
            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' Creates new object instance of type IUserDefinedMemberChanges and adds it to the collection.
        ''' </summary>
        ''' <returns>A reference to the newly added object.</returns>
        Public Overridable Overloads Function AddNew() As IUserDefinedMemberChanges Implements IUserDefinedMemberChangees.AddNew
            ' Creates the item, appends it, then reads it back through the indexer at the index
            ' Add returned. The caller gets the same instance that now sits in the collection.
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Creates new object instance of type IUserDefinedMemberChanges.
        ''' </summary>
        ''' <returns>A reference to the newly created object.</returns>
        Public Overloads Function CreateNew() As IUserDefinedMemberChanges Implements IUserDefinedMemberChangees.CreateNew
            ' BaseCreateNew builds the item. The cast to IUserDefinedMemberChanges succeeds only
            ' if the created object implements that interface.
            Dim objItem As IUserDefinedMemberChanges = CType(MyBase.BaseCreateNew(), IUserDefinedMemberChanges)
            ' Each item gets the current local time when it is created. The item is not added to
            ' the collection here; AddNew or Add does that.
            objItem.AddedOn = System.DateTime.Now
            Return objItem
        End Function

        ''' <summary>
        ''' Removes the IUserDefinedMemberChanges item from the collection.
        ''' </summary>
        ''' <param name="Item">Item to remove</param>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMemberChanges) Implements IUserDefinedMemberChangees.Remove
            ' Removes by reference through the base collection, so the item must be the same
            ' instance that was added.
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Initializes the schema associated with [USR] USR_MEMBER_CHANGES table.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' Builds the metadata that maps each interface property to a USR_MEMBER_CHANGES
            ' column, with its type, limits and key position.
            Dim schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
            ' Reads _ListInterface, which is Nothing until InitializeClass has run.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "Member Changes" ' USR_MEMBER_CHANGES
            schema.TableName = "USR_MEMBER_CHANGES"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.BaseTable
            Dim objProp01 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With objProp01
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPositions 1 to 3 (MasterCustomerId, SubcustomerId, ChangeId) form the
                ' composite key. Every other property uses 0, meaning it is not part of the key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.ReadWrite
                ' Customer ids are limited to 12 non-Unicode characters.
                .MaxLength = 12
            End With
            schema.Add(objProp01)
            Dim objProp02 As CALNENIX.API.Core.IntegerValuePropertyInfo = New CALNENIX.API.Core.IntegerValuePropertyInfo
            With objProp02
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.ReadWrite
                ' The sub-customer id defaults to 0 and must stay within 0 to 999.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            schema.Add(objProp02)
            Dim objProp03 As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With objProp03
                .Name = "ChangeId"
                .ColumnName = "CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Change Id"
                .Description = "Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.ReadWrite
                ' ChangeId is marked auto-numbered, while its range runs from 0 up to
                ' 999999999999.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = CLng(0)
                .MaxValue = CLng(999999999999)
            End With
            schema.Add(objProp03)
            Dim objProp04 As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
            With objProp04
                .Name = "ChangeCode"
                .ColumnName = "CHANGE_CODE"
                ' A column whose PropertyType is Code is typed as an AppCode object rather than a
                ' plain string.
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Change Code"
                .Description = "Change Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                ' The Subsystem and Type parameters carry fixed literal values and are flagged
                ' False.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "MEMBERSHIP_CHANGE", False))
            End With
            schema.Add(objProp04)
            Dim objProp05 As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
            With objProp05
                .Name = "ChangeReason"
                .ColumnName = "CHANGE_REASON"
                ' ChangeReason is an AppSubcode under the same USR / MEMBERSHIP_CHANGE parameters
                ' as ChangeCode.
                .Type = GetType(AppSubcode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Change Reason"
                .Description = "Change Reason"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "MEMBERSHIP_CHANGE", False))
                ' This Code parameter is the only one flagged True, and its value names the
                ' CHANGE_CODE column. That ties the reason subcode to the row's change code rather
                ' than to a constant.
                .Parameters.Add(New CodeParameter("Code", "CHANGE_CODE", True))
            End With
            schema.Add(objProp05)
            Dim objProp06 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With objProp06
                .Name = "AddedBy"
                ' The audit columns use the names ADDOPER, ADDDATE, MODOPER and MODDATE, while the
                ' properties are AddedBy, AddedOn, ChangedBy and ChangedOn.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required and limited to 20 characters. Only AddedOn is filled in by
                ' CreateNew.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            schema.Add(objProp06)
            Dim objProp07 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With objProp07
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
                ' to the time each record is created.
                .DefaultValue = System.DateTime.Now
            End With
            schema.Add(objProp07)
            Dim objProp08 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With objProp08
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' The modified-by and modified-on columns are optional, because a new row has no
                ' modification yet.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            schema.Add(objProp08)
            Dim objProp09 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With objProp09
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
            End With
            schema.Add(objProp09)
            Dim objProp10 As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With objProp10
                ' ConcurrencyId is required, defaults to 0 and stays within 0 to 999999999999.
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = CLng(0)
                .MaxValue = CLng(999999999999)
            End With
            schema.Add(objProp10)
            Dim objProp11 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With objProp11
                .Name = "ChangeDate"
                .ColumnName = "CHANGE_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.RegularProperty
                .Caption = "Change Date"
                .Description = "Change Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
            End With
            schema.Add(objProp11)
            Dim objProp12 As CALNENIX.API.Core.DecimalValuePropertyInfo = New CALNENIX.API.Core.DecimalValuePropertyInfo
            With objProp12
                .Name = "CancelAnnualDues"
                .ColumnName = "CANCEL_ANNUAL_DUES"
                .Type = GetType(Decimal)
                .PropertyType = PropertyTypeEnum.RegularProperty
                ' The caption and description say Annual Dues, but the property and column are
                ' named CancelAnnualDues.
                .Caption = "Annual Dues"
                .Description = "Annual Dues"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadWrite
                .DefaultValue = 0
                ' Allows signed amounts with two decimal places, up to 9999999999.99 either way,
                ' with a default of 0.
                .MinValue = -9999999999.99D
                .MaxValue = 9999999999.99D
            End With
            schema.Add(objProp12)
            ' Registers the finished schema with the collection. Every property has already been
            ' added in column order.
            Schemas.Add(schema)
        End Sub

        ''' <summary>
        ''' Shadows the inherited shared method so that descriptors come from the concrete item
        ''' type, not from the collection.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            ' Resolves the same concrete item type that InitializeClass stores in _ItemType, but
            ' does so without an instance.
            Dim objType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMemberChanges))
            ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class
            ' of the item type be found. GetMethod by name expects at most one such overload.
            Dim objMethodInfo As System.Reflection.MethodInfo = objType.GetMethod("PropertyDescriptors", _
                System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Static)
            ' When the item type has no such method, the descriptors come from TypeDescriptor
            ' reflection over the type's properties.
            If objMethodInfo Is Nothing Then
                Return TypeDescriptor.GetProperties(objType)
            End If
            ' Invokes the method as a shared call with no arguments, so it must take no parameters
            ' and return a PropertyDescriptorCollection.
            Return CType(objMethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class
End Namespace

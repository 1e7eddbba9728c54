' Holds a list of UserDefinedCustomerUpdateOther items and, in InitializeSchema, maps each item
' property to a column of USR_CUS_UPDATE_OTHER with its key position, required flag and limits.
' InitializeClass records the list and item interfaces and resolves their concrete types through
' App.GetAPITypeForInterface. InitializeSchema reads _ListInterface, so it relies on
' InitializeClass having run first. Fill puts the four key values into the filter and hands
' loading to the inherited parameterless Fill. CreateNew, Add and AddNew build, append and return
' items, with AddNew chaining the other two. PropertyDescriptors gives callers the item's property
' metadata without needing an instance.
Imports System
Imports CALNENIX.API.Core
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Security.Permissions
Imports System.Runtime.Serialization
Imports CALNENIX.API.Constants
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
#Region "Collection"

    <Serializable()> _
    Public Class UserDefinedCustomerUpdateOthers
        Inherits BusinessObjectCollection
        Implements IUserDefinedCustomerUpdateOthers


#Region "Constructors"
        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.new(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.new(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Forwards serialization data to BusinessObjectCollection when an instance is rebuilt from
        ''' a serialized stream.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.new(info, context)
        End Sub
#End Region

#Region "Schema"
        Protected Overrides Sub InitializeClass()
            ' Supplies the default name only when Name has length 0, so a name already set is
            ' kept. Name must not be Nothing here, or reading Length throws
            ' NullReferenceException.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedCustomerUpdateOthers"
            Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo

            Me._ListInterface = GetType(IUserDefinedCustomerUpdateOthers)
            ' The concrete list and item classes are whatever App maps these interfaces to, not
            ' necessarily this class and UserDefinedCustomerUpdateOther.
            Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedCustomerUpdateOther)
            Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
        End Sub
        Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateOther Implements IUserDefinedCustomerUpdateOthers.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing. With three items,
                ' indexes 0 to 2 return items, while 3 or -1 return Nothing.
                If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCustomerUpdateOther)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal OtherChangeId As Long) Implements IUserDefinedCustomerUpdateOthers.Fill
            ' Reset clears conditions left by an earlier Fill so that only these four apply. The
            ' numeric keys are passed as strings, so Fill with "A1", 0, 5 and 12 filters on
            ' SubcustomerId "0", ChangeId "5" and OtherChangeId "12".
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            Filter.Add("ChangeId", CStr(ChangeId))
            Filter.Add("OtherChangeId", CStr(OtherChangeId))
            ' Hands loading to the inherited parameterless Fill once the filter holds all four key
            ' values, the same ones that carry KeyPosition 1 to 4 in the schema.
            Fill()
        End Sub
        Public Overridable Function Add(ByVal Item As IUserDefinedCustomerUpdateOther) As Integer Implements IUserDefinedCustomerUpdateOthers.Add
            MyBase.Add(CType(Item, IBusinessObject))
            ' Returns Count - 1, the last position after the base Add. With two items before the
            ' call, Count becomes 3 and 2 is returned. AddNew passes this index straight to Item.
            Return Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedCustomerUpdateOther Implements IUserDefinedCustomerUpdateOthers.AddNew
            ' CreateNew builds the item, Add appends it and returns its index, and Item fetches
            ' the entry at that index for the caller.
            Return (Me.Item(Me.Add(Me.CreateNew)))
        End Function

        Public Function CreateNew() As IUserDefinedCustomerUpdateOther Implements IUserDefinedCustomerUpdateOthers.CreateNew
            Dim newItem As IUserDefinedCustomerUpdateOther = CType(MyBase.BaseCreateNew, IUserDefinedCustomerUpdateOther)
            ' Date.Now is local time, not UTC.
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerUpdateOther) Implements IUserDefinedCustomerUpdateOthers.Remove
            ' Casts to IBusinessObject to reach the base Remove. An item that does not implement
            ' IBusinessObject throws InvalidCastException at the cast.
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        Protected Overrides Sub InitializeSchema()
            Dim Schema As ISchema = New Schema
            ' _ListInterface comes from InitializeClass. If it were still Nothing, reading
            ' FullName would throw.
            Schema.Name = Me._ListInterface.FullName
            Schema.ItemCaption = "Customer Update Other"
            ' The table name and each ColumnName link the item's property names, used as keys by
            ' its Getter and Setter, to database columns. A Name here must match the string in the
            ' item class exactly.
            Schema.TableName = "USR_CUS_UPDATE_OTHER"
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Dim masterCustomerIdProp As StringValuePropertyInfo = New StringValuePropertyInfo
            With masterCustomerIdProp
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 4 on MasterCustomerId, SubcustomerId, ChangeId and
                ' OtherChangeId defines the composite key in that order, matching the four values
                ' Fill filters on. KeyPosition 0 marks a column outside the key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                ' Limits the id to twelve characters.
                .MaxLength = 12
            End With
            Schema.Add(masterCustomerIdProp)

            Dim subcustomerIdProp As IntegerValuePropertyInfo = New IntegerValuePropertyInfo
            With subcustomerIdProp
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' SubcustomerId ranges from 0 to 999, so it fits in three digits.
                .MaxValue = 999
            End With
            Schema.Add(subcustomerIdProp)

            Dim changeIdProp As LongValuePropertyInfo = New LongValuePropertyInfo
            With changeIdProp
                .Name = "ChangeId"
                .ColumnName = "CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Change Id"
                .Description = "Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' 999999999999 is twelve nines, well within the range of Long, so the value fits
                ' in twelve digits.
                .MaxValue = 999999999999
            End With
            Schema.Add(changeIdProp)

            Dim otherChangeIdProp As LongValuePropertyInfo = New LongValuePropertyInfo
            With otherChangeIdProp
                .Name = "OtherChangeId"
                .ColumnName = "OTHER_CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Other Change Id"
                .Description = "Other Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Public
                ' OtherChangeId is the only column in this schema marked IsAutoNumbered.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(otherChangeIdProp)

            Dim descriptionProp As StringValuePropertyInfo = New StringValuePropertyInfo
            With descriptionProp
                .Name = "Description"
                .ColumnName = "DESCR"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Descr"
                .Description = "Descr"
                .IsValueType = True
                ' Description is optional, holds up to 255 characters and is stored in column
                ' DESCR.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 255
            End With
            Schema.Add(descriptionProp)


            Dim labelNameProp As StringValuePropertyInfo = New StringValuePropertyInfo
            With labelNameProp
                .Name = "LabelName"
                .ColumnName = "LABEL_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Label Name"
                .Description = "Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' LabelName allows up to 8000 characters, far more than Description.
                .MaxLength = 8000
            End With
            Schema.Add(labelNameProp)


            Dim addedByProp As StringValuePropertyInfo = New StringValuePropertyInfo
            With addedByProp
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy and AddedOn are required, while the ChangedBy and ChangedOn pair below
                ' are optional.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            Schema.Add(addedByProp)

            Dim addedOnProp As DateValuePropertyInfo = New DateValuePropertyInfo
            With addedOnProp
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = Date.Now

            End With
            Schema.Add(addedOnProp)


            Dim changedByProp As StringValuePropertyInfo = New StringValuePropertyInfo
            With changedByProp
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            Schema.Add(changedByProp)

            Dim changedOnProp As DateValuePropertyInfo = New DateValuePropertyInfo
            With changedOnProp
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                ' ChangedOn sets no DefaultValue, unlike AddedOn.
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.Add(changedOnProp)

            Dim concurrencyIdProp As LongValuePropertyInfo = New LongValuePropertyInfo
            With concurrencyIdProp
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Column
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' ConcurrencyId is required, ranges from 0 to 999999999999 with a default of 0,
                ' and its KeyPosition of 0 keeps it out of the key.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(concurrencyIdProp)

            ' Registers the built schema in the inherited Schemas collection.
            Schemas.Add(Schema)
        End Sub
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim apiType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateOther))
            ' Looks up a public static PropertyDescriptors on the concrete item type, including
            ' one inherited from a base class because of FlattenHierarchy, so that type can supply
            ' its own descriptor list.
            Dim propertyDescriptorMethod As MethodInfo = apiType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If propertyDescriptorMethod Is Nothing Then
                ' With no such method, falls back to TypeDescriptor.GetProperties on the type,
                ' which reports its public properties.
                Return System.ComponentModel.TypeDescriptor.GetProperties(apiType)
            End If
            ' Invokes the static method with no target and no arguments, and casts its result to
            ' PropertyDescriptorCollection.
            Return CType(propertyDescriptorMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End Function

#End Region

    End Class

#End Region
End Namespace

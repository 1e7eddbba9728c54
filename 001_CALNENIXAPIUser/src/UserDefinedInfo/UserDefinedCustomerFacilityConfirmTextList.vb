' Defines a typed collection of facility confirmation text items and the schema that maps them to
' the USR_CUS_FACILITY_CONFIRM_TEXT table. InitializeClass records the list and item interfaces
' and resolves their concrete types through [Global].App.GetAPITypeForInterface. InitializeSchema
' then names its schema after the resolved list interface and builds a key of facility master
' customer, subcustomer, language and start date. The keyed Fill resets the filter, loads those
' four values as text and runs the base Fill. AddNew chains CreateNew, which stamps AddedOn with
' the current time, then Add, then the Item indexer.
#Region "Imports statements"

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
#End Region

Namespace UserDefinedInfo

#Region "User Defined Customer Facility Confirm Text"

#Region "UserDefinedCustomerFacilityConfirmTextList class"


    ''' <summary>
    ''' Items are exposed as IUserDefinedCustomerFacilityConfirmText, while the base stores them as
    ''' IBusinessObject. Add, Remove, Item and CreateNew cast between the two.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCustomerFacilityConfirmTextList
        Inherits BusinessObjectCollection
        Implements IUserDefinedCustomerFacilityConfirmTextList


#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Hands the organisation and organisation unit identifiers straight to the base
        ''' collection.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' A name supplied here is kept, because InitializeClass sets the default name only when
        ''' Name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


#End Region

#Region "Serialization support"

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


#End Region

        ''' <summary>
        ''' The list and item types come from the application's interface-to-type mapping rather
        ''' than being fixed here, so whichever type is registered for each interface is the one
        ''' used.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedCustomerFacilityConfirmTextList"
            CALNENIXNamespace = NamespaceEnum.UserDefinedCustomer
            _ListInterface = GetType(IUserDefinedCustomerFacilityConfirmTextList)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCustomerFacilityConfirmText)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        ''' <summary>
        ''' Shadows the base indexer to return the typed interface. An out-of-range index returns
        ''' Nothing instead of throwing. For example, with 3 items, both Item(3) and Item(-1) return
        ''' Nothing.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerFacilityConfirmText Implements IUserDefinedCustomerFacilityConfirmTextList.Item
            Get
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCustomerFacilityConfirmText)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' The filter is reset first so conditions left from an earlier Fill cannot narrow this
        ''' one. The subcustomer and start date go in as text through CStr, for example subcustomer
        ''' 0 becomes "0". Language is passed as a plain string, even though the schema types it as
        ''' AppLanguage.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal FacilityMasterCustomer As String, ByVal FacilitySubcustomer As Integer, ByVal Language As String, ByVal StartDate As Date) Implements IUserDefinedCustomerFacilityConfirmTextList.Fill
            Filter.Reset()
            Filter.Add("FacilityMasterCustomer", FacilityMasterCustomer)
            Filter.Add("FacilitySubcustomer", CStr(FacilitySubcustomer))
            Filter.Add("Language", Language)
            Filter.Add("StartDate", CStr(StartDate))
            ' Calls the parameterless base Fill, which runs with the four filter entries just
            ' added.
            Me.Fill()
        End Sub
        ''' <summary>
        ''' Returns Count - 1, the index of the last item. That is the new item's position when the
        ''' base appends at the end.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedCustomerFacilityConfirmText) As Integer Implements IUserDefinedCustomerFacilityConfirmTextList.Add
            MyBase.Add(CType(Item, IBusinessObject))
            Return Me.Count - 1
        End Function
        Public Overridable Function AddNew() As IUserDefinedCustomerFacilityConfirmText Implements IUserDefinedCustomerFacilityConfirmTextList.AddNew
            ' For an empty list, CreateNew builds the item, Add appends it and returns 0, and
            ' Item(0) hands back that same item.
            Return Me.Item(Me.Add(CreateNew))
        End Function

        Public Function CreateNew() As IUserDefinedCustomerFacilityConfirmText Implements IUserDefinedCustomerFacilityConfirmTextList.CreateNew
            ' CType throws InvalidCastException if the type registered for the item interface does
            ' not implement IUserDefinedCustomerFacilityConfirmText.
            Dim newItem As IUserDefinedCustomerFacilityConfirmText = CType(MyBase.BaseCreateNew(), IUserDefinedCustomerFacilityConfirmText)
            ' Stamps the moment this item is created, replacing whatever AddedOn value the new
            ' item came with.
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerFacilityConfirmText) Implements IUserDefinedCustomerFacilityConfirmTextList.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' Uses _ListInterface.FullName as the schema name, so InitializeClass must already have
        ''' set _ListInterface, or this line throws NullReferenceException. The key columns are
        ''' those with a nonzero KeyPosition: FacilityMasterCustomer at 1, FacilitySubcustomer at 2,
        ''' Language at 3 and StartDate at 5. Every other column uses 0.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim colSchema As ISchema = New Schema
            Dim pid As IPropertyInfo
            colSchema.Name = _ListInterface.FullName
            colSchema.ItemCaption = "Customer Facility Confirmation Text"
            colSchema.TableName = "USR_CUS_FACILITY_CONFIRM_TEXT"
            colSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            pid = New StringValuePropertyInfo
            With CType(pid, StringValuePropertyInfo)
                .Name = "FacilityMasterCustomer"
                .ColumnName = "FACILITY_MAST_CUST"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Facility Mast Cust"
                .Description = "Facility Mast Cust"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Required key column, limited to 12 non-Unicode characters.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 12
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New IntegerValuePropertyInfo
            With CType(pid, IntegerValuePropertyInfo)
                .Name = "FacilitySubcustomer"
                .ColumnName = "FACILITY_SUB_CUST"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Facility Sub Cust"
                .Description = "Facility Sub Cust"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Private
                ' Required key column with default 0 and an allowed range of 0 through 999. A
                ' subcustomer of 1000 falls outside it.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            ' Declared as a BusinessObject property of type AppLanguage rather than a plain data
            ' value, although it still maps to the LANGUAGE column.
            pid = New CodePropertyInfo
            With CType(pid, CodePropertyInfo)
                .Name = "Language"
                .ColumnName = "LANGUAGE"
                .Type = GetType(AppLanguage)
                .PropertyType = PropertyTypeEnum.BusinessObject
                .Caption = "Language"
                .Description = "Language"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Private
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New StringValuePropertyInfo
            With CType(pid, StringValuePropertyInfo)
                ' The only non-audit column that is neither key nor required. No MaxLength is set,
                ' unlike the string columns around it.
                .Name = "ConfirmText"
                .ColumnName = "CONFIRM_TEXT"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Confirm Text"
                .Description = "Confirm Text"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New DateValuePropertyInfo
            With CType(pid, DateValuePropertyInfo)
                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Required and part of the key. EndDate, which follows, is optional and not keyed.
                .KeyPosition = 5
                .AccessModifier = AccessModifiers.Private
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New DateValuePropertyInfo
            With CType(pid, DateValuePropertyInfo)
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New StringValuePropertyInfo
            With CType(pid, StringValuePropertyInfo)
                ' AddedBy is required, while ChangedBy below is optional. Both are limited to 20
                ' characters.
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New DateValuePropertyInfo
            With CType(pid, DateValuePropertyInfo)
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Date.Now is evaluated once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each item is created.
                .DefaultValue = Date.Now
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New StringValuePropertyInfo
            With CType(pid, StringValuePropertyInfo)
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New DateValuePropertyInfo
            With CType(pid, DateValuePropertyInfo)
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            pid = New LongValuePropertyInfo
            With CType(pid, LongValuePropertyInfo)
                ' Required, with default 0 and an allowed range of 0 through 999999999999.
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            CType(colSchema, IPropertyInfoList).Add(pid)
            ' Registers the finished schema with the collection. Columns added after this call
            ' would not be part of it.
            Schemas.Add(colSchema)
        End Sub


        ''' <summary>
        ''' Shared, so property metadata for the item type is available without building a list. It
        ''' looks for a public static PropertyDescriptors on the resolved item type, including ones
        ''' inherited through FlattenHierarchy. If none exists, it falls back to
        ''' TypeDescriptor.GetProperties on that type.
        ''' </summary>
        Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim mi As MethodInfo
            Dim tp As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCustomerFacilityConfirmText))
            mi = tp.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If mi Is Nothing Then
                Return TypeDescriptor.GetProperties(tp)
            Else
                ' Invokes the static method with no target and no arguments. A found method that
                ' expects parameters would make Invoke throw TargetParameterCountException.
                Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

    End Class

#End Region

#End Region ' User Defined Customer Facility Confirm Text

End Namespace

' Describes two read-only lists over database views and the item type for the first of them. Each
' list's InitializeClass sets its name and namespace, records the list and item interfaces and
' resolves concrete types for them through App. Its InitializeSchema builds one schema that maps
' property names to view columns. The typed Fill overload loads property-name/value pairs into
' Filter and then calls the parameterless Fill. Items are read back through a bounds-checked
' indexer, and each UserDefinedCampaignView property fetches its value with Getter using the same
' property names the schema declares, so the names in the schema, the filter keys and the getters
' must stay identical.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
#Region " UserDefinedCampaignViewList (Collection Implementation) "
   ''' <summary>
   ''' Typed list over the USR_CAMPAIGN_VW view; its members narrow the base collection to
   ''' IUserDefinedCampaignView, and the schema below gives every column ReadOnly access.
   ''' </summary>
   <Serializable()> _
     Public Class UserDefinedCampaignViewList
      Inherits BusinessObjectCollection
      Implements IUserDefinedCampaignViewList

      ''' <summary>
      ''' Each constructor only forwards to the matching base constructor and sets nothing itself;
      ''' name, interface and schema setup lives in the overrides below.
      ''' </summary>
      Public Sub New()
         MyBase.New()
      End Sub
      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
         MyBase.New(OrgId, OrgUnitId)
      End Sub
      Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
         MyBase.New(Name, ParentObject)
      End Sub

      ''' <summary>
      ''' Deserialization constructor taking SerializationInfo and StreamingContext; all restoring
      ''' is left to the base.
      ''' </summary>
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub

      Protected Overrides Sub InitializeClass()
         ' A non-empty name, such as one passed to New(Name, ParentObject), is kept; only an empty
         ' name falls back to the class name.
         If Name.Length = 0 Then
            Name = "UserDefinedCampaignViewList"
         End If

         Me.CALNENIXNamespace = NamespaceEnum.App
         ' InitializeSchema takes the schema name from _ListInterface.FullName, so it depends on
         ' this assignment having happened first.
         _ListInterface = GetType(IUserDefinedCampaignViewList)
         ' The concrete list and item types come from App's mapping of each interface rather than
         ' being named here, so these fields hold whatever type App returns.
         _ListType = App.GetAPITypeForInterface(_ListInterface)
         _ItemInterface = GetType(IUserDefinedCampaignView)
         _ItemType = App.GetAPITypeForInterface(_ItemInterface)
      End Sub

      ''' <summary>
      ''' An index outside 0 to Count - 1 yields Nothing instead of throwing: with three items, both
      ''' -1 and 3 return Nothing, so callers must test the result.
      ''' </summary>
      Default Public ReadOnly Property Item(ByVal nIndex As System.Int32) As IUserDefinedCampaignView Implements IUserDefinedCampaignViewList.Item
         Get
            If nIndex >= 0 And nIndex < Me.Items.Count Then
               ' DirectCast throws InvalidCastException if the stored item does not implement
               ' IUserDefinedCampaignView.
               Return DirectCast(MyBase.Item(nIndex), IUserDefinedCampaignView)
            End If

            Return Nothing
         End Get
      End Property

      ''' <summary>
      ''' Filter keys are schema property names, not column names: "SubcustomerId" rather than
      ''' SUB_CUSTOMER_ID. Reset runs before the two criteria are added, and the parameterless Fill
      ''' runs only after both are in place.
      ''' </summary>
      Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer) Implements IUserDefinedCampaignViewList.Fill
         Filter.Reset()
         Filter.Add("MasterCustomerId", MasterCustomerId)
         ' The integer is passed as text, so SubcustomerId 5 becomes "5".
         Filter.Add("SubcustomerId", CStr(SubcustomerId))

         Fill()
      End Sub

      ''' <summary>
      ''' Reports the new item's index as Count - 1 after the base Add: adding to a two-item list
      ''' returns 2.
      ''' </summary>
      Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCampaignView) As Integer Implements IUserDefinedCampaignViewList.Add
         MyBase.Add(Item)
         Return (Me.Count - 1)
      End Function

      ''' <summary>
      ''' Creates an item, adds it, and returns whatever the indexer holds at the index Add
      ''' reported, which is Count - 1.
      ''' </summary>
      Public Overridable Function AddNew() As IUserDefinedCampaignView Implements IUserDefinedCampaignViewList.AddNew
         Return Me(Add(Me.CreateNew))
      End Function

      ''' <summary>
      ''' Only the cast happens here; the DirectCast fails with InvalidCastException if
      ''' BaseCreateNew returns an object that does not implement IUserDefinedCampaignView.
      ''' </summary>
      Public Function CreateNew() As IUserDefinedCampaignView Implements IUserDefinedCampaignViewList.CreateNew
         Return DirectCast(MyBase.BaseCreateNew, IUserDefinedCampaignView)
      End Function

      ''' <summary>
      ''' Typed wrapper; removal itself is done by the base Remove.
      ''' </summary>
      Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCampaignView) Implements IUserDefinedCampaignViewList.Remove
         MyBase.Remove(Item)
      End Sub


      ''' <summary>
      ''' Builds one schema named after the list interface's full name, with one entry per view
      ''' column. Each entry pairs a property Name, which Filter keys and the item's Getter calls
      ''' use, with a ColumnName in the view. All six entries are required, non-Unicode and
      ''' ReadOnly.
      ''' </summary>
      Protected Overrides Sub InitializeSchema()
         Dim sch As ISchema = New Schema
         sch.Name = _ListInterface.FullName
         sch.ItemCaption = "USR_CAMPAIGN_VW"
         sch.TableName = "USR_CAMPAIGN_VW"
         ' Marked as a view rather than a table, matching the ReadOnly access given to every
         ' column.
         sch.DatabaseObjectType = DatabaseObjectTypeEnum.View
         Dim pi As IPropertyInfo
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "Resulted"
                .ColumnName = "RESULTED"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Resulted"
            .Description = "Resulted"
            .IsValueType = True
            .IsRequired = True
                ' Unicode and KeyPosition belong to ValuePropertyInfo and MaxLength to
                ' StringValuePropertyInfo, so the IPropertyInfo variable is cast; the casts hold
                ' because pi was just created as a StringValuePropertyInfo.
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                ' KeyPosition is 0 for every column except MasterCustomerId (2) and SubcustomerId
                ' (3), which are exactly the two columns the Fill overload filters on.
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 8000
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 2
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 12
            End With
         sch.Add(pi)
         pi = New IntegerValuePropertyInfo()
         With pi
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 3
                .AccessModifier = AccessModifiers.[ReadOnly]

                ' SubcustomerId is an Int32 column with default 0 and an allowed range of 0
                ' through 999; the casts here target IntegerValuePropertyInfo because that is the
                ' type created above.
                DirectCast(pi, IntegerValuePropertyInfo).DefaultValue = 0
                DirectCast(pi, IntegerValuePropertyInfo).MinValue = 0
                DirectCast(pi, IntegerValuePropertyInfo).MaxValue = 999
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "KeyCode"
                .ColumnName = "KEY_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Key Code"
            .Description = "Key Code"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 8000
            End With
         sch.Add(pi)
         pi = New DateValuePropertyInfo()
         With pi
                ' The property name AddedOn differs from the column ADDDATE; Getter calls and any
                ' filter key must use AddedOn.
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Adddate"
            .Description = "Adddate"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                ' The date entry sets no length or range, only the fields shared through
                ' ValuePropertyInfo.
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "ContactMethodCode"
                .ColumnName = "CONTACT_METHOD_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Contact Method Code"
            .Description = "Contact Method Code"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 24
            End With
         sch.Add(pi)
         ' The schema is registered on the list only after all six columns have been added.
         Me.Schemas.Add(sch)
      End Sub

      ''' <summary>
      ''' Gives the item's property descriptors without needing an instance. If the item type App
      ''' resolves has a public static PropertyDescriptors method, including an inherited one, that
      ''' method's result is returned; otherwise TypeDescriptor.GetProperties is used on the type.
      ''' </summary>
      Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
         Dim itemAPIType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCampaignView))
         ' GetMethod throws AmbiguousMatchException if more than one public static method with
         ' this name matches; a match must also take no parameters, because Invoke passes none.
         Dim i As Reflection.MethodInfo = itemAPIType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
         If i Is Nothing Then
            Return ComponentModel.TypeDescriptor.GetProperties(itemAPIType)
         End If

         ' The target is Nothing because the method is static; a result that is not a
         ' PropertyDescriptorCollection makes the DirectCast throw InvalidCastException.
         Return DirectCast(i.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End Function

   End Class
#End Region

#Region " UserDefinedCampaignView (DataRow Implementation) "
   ''' <summary>
   ''' Campaign view item: every member is a read-only property that fetches its value with Getter,
   ''' keyed by the schema's property Name, and casts it to the declared type.
   ''' </summary>
   <Serializable()> _
     Public Class UserDefinedCampaignView
      Inherits BusinessObject
      Implements IUserDefinedCampaignView

      Public Sub New()
         MyBase.New()
      End Sub

      Public Sub New(ByVal Container As IBusinessObjectCollection)
         ' The container-only form passes Nothing as the row to the two-argument base constructor.
         MyBase.New(Container, Nothing)
      End Sub

      Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
         MyBase.New(Container, Row)
      End Sub

      ''' <summary>
      ''' Builds an item from a schema directly, with no container.
      ''' </summary>
      Public Sub New(ByVal Schema As ISchema)
         MyBase.New(Schema)
      End Sub

      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub

      Public Overridable ReadOnly Property Resulted() As [String] Implements IUserDefinedCampaignView.Resulted
         Get
                ' The string given to Getter must equal the Name in the list's schema; a mismatch
                ' is not caught at compile time.
                Return DirectCast(Me.Getter("Resulted"), System.String)
         End Get
      End Property

      Public Overridable ReadOnly Property MasterCustomerId() As [String] Implements IUserDefinedCampaignView.MasterCustomerId
         Get
                Return DirectCast(Me.Getter("MasterCustomerId"), System.String)
         End Get
      End Property

      Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedCampaignView.SubcustomerId
         Get
                ' DirectCast unboxes only an exact Int32, so a boxed Decimal or Long returned by
                ' Getter would throw InvalidCastException instead of being converted.
                Return DirectCast(Me.Getter("SubcustomerId"), System.Int32)
         End Get
      End Property

      Public Overridable ReadOnly Property KeyCode() As [String] Implements IUserDefinedCampaignView.KeyCode
         Get
                Return DirectCast(Me.Getter("KeyCode"), System.String)
         End Get
      End Property

      Public Overridable ReadOnly Property AddedOn() As [DateTime] Implements IUserDefinedCampaignView.AddedOn
         Get
                ' DirectCast requires Getter to return a boxed DateTime for AddedOn.
                Return DirectCast(Me.Getter("AddedOn"), System.DateTime)
         End Get
      End Property

      Public Overridable ReadOnly Property ContactMethodCode() As [String] Implements IUserDefinedCampaignView.ContactMethodCode
         Get
                Return DirectCast(Me.Getter("ContactMethodCode"), System.String)
         End Get
      End Property
   End Class
#End Region

#Region " UserDefinedCompanyContactsViewList (Collection Implementation) "
   ''' <summary>
   ''' Typed list over the USR_COMPANY_CONTACTS_VW view, following the same pattern as the campaign
   ''' list, with items typed as IUserDefinedCompanyContactsView and every column ReadOnly.
   ''' </summary>
   <Serializable()> _
     Public Class UserDefinedCompanyContactsViewList
      Inherits BusinessObjectCollection
      Implements IUserDefinedCompanyContactsViewList

      Public Sub New()
         MyBase.New()
      End Sub
      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
         MyBase.New(OrgId, OrgUnitId)
      End Sub
      Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
         MyBase.New(Name, ParentObject)
      End Sub

      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub

      ''' <summary>
      ''' Same setup as the campaign list: a default name, the App namespace, and then the
      ''' interfaces and App-resolved types that CreateNew and InitializeSchema rely on.
      ''' </summary>
      Protected Overrides Sub InitializeClass()
         If Name.Length = 0 Then
            Name = "UserDefinedCompanyContactsViewList"
         End If

         Me.CALNENIXNamespace = NamespaceEnum.App
         _ListInterface = GetType(IUserDefinedCompanyContactsViewList)
         _ListType = App.GetAPITypeForInterface(_ListInterface)
         _ItemInterface = GetType(IUserDefinedCompanyContactsView)
         _ItemType = App.GetAPITypeForInterface(_ItemInterface)
      End Sub

      Default Public ReadOnly Property Item(ByVal nIndex As System.Int32) As IUserDefinedCompanyContactsView Implements IUserDefinedCompanyContactsViewList.Item
         Get
            ' As in the campaign list, any index outside 0 to Count - 1 returns Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
               Return DirectCast(MyBase.Item(nIndex), IUserDefinedCompanyContactsView)
            End If

            Return Nothing
         End Get
      End Property

      ''' <summary>
      ''' Filters on five values, for the organization and for the contact, keyed by property names.
      ''' The two parent columns, NonmemberSubscription and BeginDate are in the schema but are not
      ''' criteria here.
      ''' </summary>
      Public Overridable Overloads Sub Fill(ByVal OrganizationMasterCustomerId As String, ByVal OrganizationSubcustomerId As Decimal, ByVal ContactType As String, ByVal ContactMasterCustomerId As String, ByVal ContactSubcustomerId As Decimal) Implements IUserDefinedCompanyContactsViewList.Fill
         Filter.Reset()
         Filter.Add("OrganizationMasterCustomerId", OrganizationMasterCustomerId)
         ' CStr formats a Decimal with the current culture: a whole id such as 42 becomes "42",
         ' while a fractional value may use a comma or a point as its separator depending on the
         ' culture.
         Filter.Add("OrganizationSubcustomerId", CStr(OrganizationSubcustomerId))
         Filter.Add("ContactType", ContactType)
         Filter.Add("ContactMasterCustomerId", ContactMasterCustomerId)
         Filter.Add("ContactSubcustomerId", CStr(ContactSubcustomerId))

         Fill()
      End Sub

      Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCompanyContactsView) As Integer Implements IUserDefinedCompanyContactsViewList.Add
         MyBase.Add(Item)
         ' The reported index is the last slot, Count - 1, which AddNew passes straight back to
         ' the indexer.
         Return (Me.Count - 1)
      End Function

      Public Overridable Function AddNew() As IUserDefinedCompanyContactsView Implements IUserDefinedCompanyContactsViewList.AddNew
         Return Me(Add(Me.CreateNew))
      End Function

      Public Function CreateNew() As IUserDefinedCompanyContactsView Implements IUserDefinedCompanyContactsViewList.CreateNew
         ' The DirectCast fails with InvalidCastException if the created object does not implement
         ' IUserDefinedCompanyContactsView.
         Return DirectCast(MyBase.BaseCreateNew, IUserDefinedCompanyContactsView)
      End Function

      Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCompanyContactsView) Implements IUserDefinedCompanyContactsViewList.Remove
         MyBase.Remove(Item)
      End Sub


      ''' <summary>
      ''' Nine columns, all required, non-Unicode and ReadOnly, described in the same way as the
      ''' campaign schema.
      ''' </summary>
      Protected Overrides Sub InitializeSchema()
         Dim sch As ISchema = New Schema
         sch.Name = _ListInterface.FullName
         sch.ItemCaption = "USR_COMPANY_CONTACTS_VW"
         sch.TableName = "USR_COMPANY_CONTACTS_VW"
         sch.DatabaseObjectType = DatabaseObjectTypeEnum.View
         Dim pi As IPropertyInfo
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "OrganizationMasterCustomerId"
                .ColumnName = "ORG_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Org Master Customer Id"
            .Description = "Org Master Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                ' The nonzero KeyPosition values 1, 2, 6, 7 and 8 go to the five columns Fill
                ' filters on; the other four columns have 0.
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 1
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 12
            End With
         sch.Add(pi)
         ' The sub-customer ids here are Decimal, unlike the Int32 SubcustomerId in the campaign
         ' view, with default 0 and bounds of 999999999999999999 either way from zero.
         pi = New DecimalValuePropertyInfo()
         With pi
                .Name = "OrganizationSubcustomerId"
                .ColumnName = "ORG_SUB_CUSTOMER_ID"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Org Sub Customer Id"
            .Description = "Org Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 2
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, DecimalValuePropertyInfo).DefaultValue = 0
                DirectCast(pi, DecimalValuePropertyInfo).MinValue = -999999999999999999D
                DirectCast(pi, DecimalValuePropertyInfo).MaxValue = 999999999999999999D
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                ' ParentMasterCustomerId and ParentSubcustomerId share the 12-character and
                ' decimal formats of the organization and contact ids.
                .Name = "ParentMasterCustomerId"
                .ColumnName = "PARENT_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Parent Master Customer Id"
            .Description = "Parent Master Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 12
            End With
         sch.Add(pi)
         pi = New DecimalValuePropertyInfo()
         With pi
                .Name = "ParentSubcustomerId"
                .ColumnName = "PARENT_SUB_CUSTOMER_ID"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Parent Sub Customer Id"
            .Description = "Parent Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, DecimalValuePropertyInfo).DefaultValue = 0
                DirectCast(pi, DecimalValuePropertyInfo).MinValue = -999999999999999999D
                DirectCast(pi, DecimalValuePropertyInfo).MaxValue = 999999999999999999D
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                ' The property name NonmemberSubscription maps to the column NONMEMBER_SUB;
                ' lookups and filter keys go by the property name.
                .Name = "NonmemberSubscription"
                .ColumnName = "NONMEMBER_SUB"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Nonmember Sub"
            .Description = "Nonmember Sub"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 8000
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "ContactType"
                .ColumnName = "CONTACT_TYPE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Contact Type"
            .Description = "Contact Type"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 6
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 8000
            End With
         sch.Add(pi)
         pi = New StringValuePropertyInfo()
         With pi
                .Name = "ContactMasterCustomerId"
                .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Contact Master Customer Id"
            .Description = "Contact Master Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 7
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, StringValuePropertyInfo).MaxLength = 12
            End With
         sch.Add(pi)
         pi = New DecimalValuePropertyInfo()
         With pi
                .Name = "ContactSubcustomerId"
                .ColumnName = "CONTACT_SUB_CUSTOMER_ID"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Contact Sub Customer Id"
            .Description = "Contact Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 8
                .AccessModifier = AccessModifiers.[ReadOnly]

                DirectCast(pi, DecimalValuePropertyInfo).DefaultValue = 0
                DirectCast(pi, DecimalValuePropertyInfo).MinValue = -999999999999999999D
                DirectCast(pi, DecimalValuePropertyInfo).MaxValue = 999999999999999999D
            End With
         sch.Add(pi)
         pi = New DateValuePropertyInfo()
         With pi
                ' As with AddedOn in the campaign view, the date entry sets only the fields shared
                ' through ValuePropertyInfo.
                .Name = "BeginDate"
                .ColumnName = "BEGIN_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Begin Date"
            .Description = "Begin Date"
            .IsValueType = True
            .IsRequired = True
                DirectCast(pi, ValuePropertyInfo).Unicode = False
                DirectCast(pi, ValuePropertyInfo).KeyPosition = 0
                .AccessModifier = AccessModifiers.[ReadOnly]

            End With
         sch.Add(pi)
         ' The schema is registered after all nine columns have been added.
         Me.Schemas.Add(sch)
      End Sub

      ''' <summary>
      ''' Same lookup as the campaign list's PropertyDescriptors, applied to whatever type App maps
      ''' IUserDefinedCompanyContactsView to.
      ''' </summary>
      Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
         Dim itemAPIType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCompanyContactsView))
         Dim i As Reflection.MethodInfo = itemAPIType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
         If i Is Nothing Then
            Return ComponentModel.TypeDescriptor.GetProperties(itemAPIType)
         End If

         Return DirectCast(i.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End Function

   End Class
#End Region

End Namespace

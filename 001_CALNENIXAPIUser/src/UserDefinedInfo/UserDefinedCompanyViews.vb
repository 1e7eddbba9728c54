' Defines read-only business objects over two company database views, one for contacts and one for
' hierarchy, plus a collection that loads hierarchy rows. The collection's InitializeClass
' resolves the concrete list and item types from their interfaces. InitializeSchema then maps each
' property Name of USR_COMPANY_HIERARCHY_VW to a column, with key positions, lengths and ranges.
' Fill filters on the two key properties and leaves loading to the base collection, whose
' UserDefinedCompanyHierarchyView items read each value back through Getter by the same property
' name. The schema names, the filter names and the Getter strings must all match exactly for
' values to flow through.
Imports CALNENIX.API.Core
Imports CALNENIX.API
Imports CALNENIX.CommonEnums
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core.BusinessObject


Namespace UserDefinedInfo

#Region "UserDefinedCompanyContactsView"

    ''' <summary>
    ''' Exposes only getters, so instances are read from whatever row the base BusinessObject holds
    ''' and not edited through this type. The subcustomer ids are typed Decimal here, while the
    ''' hierarchy view types its ids as Integer.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCompanyContactsView
        Inherits CALNENIX.API.Core.BusinessObject
        Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyContactsView

        ''' <summary>
        ''' Parameterless constructor that leaves all setup to BusinessObject.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Attaches the object to a collection without a data row by passing Nothing for the row,
        ''' so values are available only once the base supplies one.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the object to an existing DataRow owned by the given collection; the getters below
        ''' read from it through Getter.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds the object against an explicit schema rather than one taken from a container.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        
        ''' <summary>
        ''' Uses the (SerializationInfo, StreamingContext) signature, which the runtime looks for
        ''' when deserializing an ISerializable type; all state restoration is left to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        
#Region "UserDefinedCompanyContactsView Properties"

        ''' <summary>
        ''' Each getter passes its own property name to Getter and converts the result with CType.
        ''' If Getter returns Nothing, CType gives Nothing for String members and 0 for Decimal
        ''' members. A value of another type that cannot be converted raises an
        ''' InvalidCastException.
        ''' </summary>
        Public Overridable ReadOnly Property OrganizationMasterCustomerId() As String Implements IUserDefinedCompanyContactsView.OrganizationMasterCustomerId
            Get
                Return CType(Getter("OrganizationMasterCustomerId"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Converted to Decimal, so a stored value of 5 comes back as 5D.
        ''' </summary>
        Public Overridable ReadOnly Property OrganizationSubcustomerId() As Decimal Implements IUserDefinedCompanyContactsView.OrganizationSubcustomerId
            Get
                Return CType(Getter("OrganizationSubcustomerId"), Decimal)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ParentMasterCustomerId() As String Implements IUserDefinedCompanyContactsView.ParentMasterCustomerId
            Get
                Return CType(Getter("ParentMasterCustomerId"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ParentSubcustomerId() As Decimal Implements IUserDefinedCompanyContactsView.ParentSubcustomerId
            Get
                Return CType(Getter("ParentSubcustomerId"), Decimal)
            End Get
        End Property
        
        Public Overridable ReadOnly Property NonmemberSubscription() As String Implements IUserDefinedCompanyContactsView.NonmemberSubscription
            Get
                Return CType(Getter("NonmemberSubscription"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ContactType() As String Implements IUserDefinedCompanyContactsView.ContactType
            Get
                Return CType(Getter("ContactType"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedCompanyContactsView.ContactMasterCustomerId
            Get
                Return CType(Getter("ContactMasterCustomerId"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ContactSubcustomerId() As Decimal Implements IUserDefinedCompanyContactsView.ContactSubcustomerId
            Get
                Return CType(Getter("ContactSubcustomerId"), Decimal)
            End Get
        End Property
        
        ''' <summary>
        ''' CType to Date fails with InvalidCastException if Getter returns a value that is not a
        ''' date, such as DBNull.
        ''' </summary>
        Public Overridable ReadOnly Property BeginDate() As Date Implements IUserDefinedCompanyContactsView.BeginDate
            Get
                Return CType(Getter("BeginDate"), Date)
            End Get
        End Property
        
#End Region
        
    End Class

#End Region

#Region "UserDefinedCompanyHierarchyViewList"

    ''' <summary>
    ''' Collection whose items are UserDefinedCompanyHierarchyView objects. Its schema describes the
    ''' database view, and Fill narrows rows by the composite key.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCompanyHierarchyViewList
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyHierarchyViewList

        ''' <summary>
        ''' Leaves Name empty, so InitializeClass assigns the default list name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Passes the two identifier strings straight to the base collection constructor.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId) 
        End Sub

        ''' <summary>
        ''' Creates a named list owned by a parent business object. A non-empty Name here is kept,
        ''' because InitializeClass only sets a name when Name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor; the base restores the collection state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        
        ''' <summary>
        ''' Must run before InitializeSchema, because the schema name is read from _ListInterface,
        ''' which is set here.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            
            ' Keeps a caller-supplied name. Only an empty Name is replaced with the class's own
            ' name.
            If Name.Length = 0 Then
                Name = "UserDefinedCompanyHierarchyViewList"
            End If
            
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
            _ListInterface = GetType(IUserDefinedCompanyHierarchyViewList)
            ' Resolves the concrete list type from the interface through App instead of
            ' hard-coding this class, so whatever type App maps the interface to is what gets
            ' used.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCompanyHierarchyView)
            ' The item type resolved here is what base creation methods such as BaseCreateNew can
            ' produce. It is also the type PropertyDescriptors resolves independently.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#Region "UserDefinedCompanyHierarchyViewList Properties"

#End Region

#Region "UserDefinedCompanyHierarchyViewList Methods"


        ''' <summary>
        ''' Shadows the base indexer to return the typed item interface. Any index outside 0 to
        ''' Items.Count - 1 returns Nothing instead of throwing. With three items, index 3 or -1
        ''' yields Nothing. And evaluates both comparisons, which is harmless here because neither
        ''' has side effects.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex as Integer) as IUserDefinedCompanyHierarchyView Implements IUserDefinedCompanyHierarchyViewList.Item
            Get
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCompanyHierarchyView)
                Else
                    Return Nothing
                End If
            End Get
        End Property


        ''' <summary>
        ''' Clears any earlier filter first, so repeated Fill calls never pile up conditions. It
        ''' then adds one condition per key property and calls the base parameterless Fill to load
        ''' matching rows. For example, Fill("000123", 0) keeps only rows whose
        ''' OrganizationMasterCustomerId is "000123" and whose OrganizationSubcustomerId is 0. The
        ''' filter names must equal the schema property Names.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationMasterCustomerId As String, ByVal OrganizationSubcustomerId As Integer) Implements IUserDefinedCompanyHierarchyViewList.Fill
            Filter.Reset
            Filter.Add("OrganizationMasterCustomerId", OrganizationMasterCustomerId)
            Filter.Add("OrganizationSubcustomerId", OrganizationSubcustomerId)
            Fill()
        End Sub
        
        ''' <summary>
        ''' Returns Count - 1 after the base Add, which is the new item's index only if the base
        ''' appends at the end. On an empty list the first Add returns 0 and the next returns 1.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCompanyHierarchyView) As Integer Implements IUserDefinedCompanyHierarchyViewList.Add
            MyBase.Add(Item)
            Return (Count - 1)
        End Function
        
        ''' <summary>
        ''' Chains three steps: create a blank item, append it, then read it back through the
        ''' bounds-checked indexer using the index Add returned.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedCompanyHierarchyView Implements IUserDefinedCompanyHierarchyViewList.AddNew
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Shadows the base factory with a typed version. The cast fails if BaseCreateNew produces
        ''' an object that does not implement IUserDefinedCompanyHierarchyView.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedCompanyHierarchyView Implements IUserDefinedCompanyHierarchyViewList.CreateNew
            Return CType(MyBase.BaseCreateNew, IUserDefinedCompanyHierarchyView)
        End Function
        
        ''' <summary>
        ''' Typed wrapper that hands removal to the base collection.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCompanyHierarchyView) Implements IUserDefinedCompanyHierarchyViewList.Remove
            MyBase.Remove(Item)
        End Sub

#End Region
        
        ''' <summary>
        ''' Describes every column of the view as a property, then registers the finished schema
        ''' through Schemas.Add. Each property Name is the key that Getter and Filter use, and each
        ''' ColumnName is the database column it maps to.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' Names the schema after the list interface's full name, which requires
            ' InitializeClass to have set _ListInterface already. Marking the object type as View
            ' tells the base layer the source is a database view rather than a table.
            Dim Schema As CALNENIX.API.Core.ISchema = New Schema()
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "USR_COMPANY_HIERARCHY_VW"
            Schema.TableName = "USR_COMPANY_HIERARCHY_VW"
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

'User-Defined Properties

            Dim M_USR_COMP_CONTACTS_VW_MasterCustomerId As New StringValuePropertyInfo With { _
                .Name = "OrganizationMasterCustomerId", _
                .ColumnName = "ORG_MASTER_CUSTOMER_ID", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Org Master Customer Id", _
                .Description = "Org Master Customer Id", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=1, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' KeyPosition 1 and, in the next property, KeyPosition 2 form the two-part key. These
            ' are the same two properties that Fill filters on. MaxLength caps the string at 12
            ' characters.
            M_USR_COMP_CONTACTS_VW_MasterCustomerId.MaxLength = 12
            Schema.Add(M_USR_COMP_CONTACTS_VW_MasterCustomerId)


            Dim M_USR_COMP_CONTACTS_VW_SubCustomerId As New IntegerValuePropertyInfo With { _
                .Name = "OrganizationSubcustomerId", _
                .ColumnName = "ORG_SUB_CUSTOMER_ID", _
                .Type = GetType(Integer), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Org Sub Customer Id", _
                .Description = "Org Sub Customer Id", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=2, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' Applies the 0 to 999 range with default 0, so a value of 1000 or -1 falls outside
            ' what the schema allows.
            M_USR_COMP_CONTACTS_VW_SubCustomerId.DefaultValue = 0
            M_USR_COMP_CONTACTS_VW_SubCustomerId.MinValue = 0
            M_USR_COMP_CONTACTS_VW_SubCustomerId.MaxValue = 999
            Schema.Add(M_USR_COMP_CONTACTS_VW_SubCustomerId)


            Dim M_USR_COMP_CONTACTS_VW_OrgName As New StringValuePropertyInfo With { _
                .Name = "OrganizationName", _
                .ColumnName = "ORG_NAME", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Org Name", _
                .Description = "Org Name", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' KeyPosition 0 is used for every non-key column from here on. Name columns allow up
            ' to 8000 characters.
            M_USR_COMP_CONTACTS_VW_OrgName.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_OrgName)


            Dim M_USR_COMP_CONTACTS_VW_OrgCustomerClassCode As New StringValuePropertyInfo With { _
                .Name = "OrganizationCustomerClassCode", _
                .ColumnName = "ORG_CUSTOMER_CLASS_CODE", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Org Customer Class Code", _
                .Description = "Org Customer Class Code", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' Class codes are limited to 24 characters.
            M_USR_COMP_CONTACTS_VW_OrgCustomerClassCode.MaxLength = 24
            Schema.Add(M_USR_COMP_CONTACTS_VW_OrgCustomerClassCode)


            Dim M_USR_COMP_CONTACTS_VW_ImmedParentMasterCustomerId As New StringValuePropertyInfo With { _
                .Name = "ImmedParentMasterCustomerId", _
                .ColumnName = "IMMED_PARENT_MASTER_CUSTOMER_ID", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Immed Parent Master Customer Id", _
                .Description = "Immed Parent Master Customer Id", _
                .IsValueType = True, _
                .IsRequired = False, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' This and HasParent are the only two properties marked not required; every other
            ' column has IsRequired set to True.
            M_USR_COMP_CONTACTS_VW_ImmedParentMasterCustomerId.MaxLength = 12
            Schema.Add(M_USR_COMP_CONTACTS_VW_ImmedParentMasterCustomerId)


            Dim M_USR_COMP_CONTACTS_VW_MasterCustomerId0 As New StringValuePropertyInfo With { _
                .Name = "ParentMasterCustomerId", _
                .ColumnName = "PARENT_MASTER_CUSTOMER_ID", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Parent Master Customer Id", _
                .Description = "Parent Master Customer Id", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' Same 12-character limit as the organization's own master id. The variable name ends
            ' in 0 only to keep it apart from the earlier local of the same base name.
            M_USR_COMP_CONTACTS_VW_MasterCustomerId0.MaxLength = 12
            Schema.Add(M_USR_COMP_CONTACTS_VW_MasterCustomerId0)


            Dim M_USR_COMP_CONTACTS_VW_SubCustomerId0 As New IntegerValuePropertyInfo With { _
                .Name = "ParentSubcustomerId", _
                .ColumnName = "PARENT_SUB_CUSTOMER_ID", _
                .Type = GetType(Integer), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Parent Sub Customer Id", _
                .Description = "Parent Sub Customer Id", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' Shares the organization subcustomer's 0 to 999 range and default of 0.
            M_USR_COMP_CONTACTS_VW_SubCustomerId0.DefaultValue = 0
            M_USR_COMP_CONTACTS_VW_SubCustomerId0.MinValue = 0
            M_USR_COMP_CONTACTS_VW_SubCustomerId0.MaxValue = 999
            Schema.Add(M_USR_COMP_CONTACTS_VW_SubCustomerId0)


            Dim M_USR_COMP_CONTACTS_VW_ParentName As New StringValuePropertyInfo With { _
                .Name = "ParentName", _
                .ColumnName = "PARENT_NAME", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Parent Name", _
                .Description = "Parent Name", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            M_USR_COMP_CONTACTS_VW_ParentName.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_ParentName)


            Dim M_USR_COMP_CONTACTS_VW_HasParent As New StringValuePropertyInfo With { _
                .Name = "HasParent", _
                .ColumnName = "HAS_PARENT", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Has Parent", _
                .Description = "Has Parent", _
                .IsValueType = True, _
                .IsRequired = False, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' HasParent is declared as a string, not a Boolean, so callers compare text values.
            M_USR_COMP_CONTACTS_VW_HasParent.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_HasParent)


            Dim M_USR_COMP_CONTACTS_VW_IsMultilevel As New StringValuePropertyInfo With { _
                .Name = "IsMultilevel", _
                .ColumnName = "IS_MULTILEVEL", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Is Multilevel", _
                .Description = "Is Multilevel", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' IsMultilevel is also typed String with an 8000-character limit.
            M_USR_COMP_CONTACTS_VW_IsMultilevel.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_IsMultilevel)


            Dim M_USR_COMP_CONTACTS_VW_NonmemberSubscription As New StringValuePropertyInfo With { _
                .Name = "NonmemberSubscription", _
                .ColumnName = "NONMEMBER_SUB", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Nonmember Sub", _
                .Description = "Nonmember Sub", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' The property Name NonmemberSubscription differs from its column NONMEMBER_SUB; code
            ' must use the Name, and the mapping here supplies the column.
            M_USR_COMP_CONTACTS_VW_NonmemberSubscription.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_NonmemberSubscription)


            Dim M_USR_COMP_CONTACTS_VW_NonmemberLoc As New StringValuePropertyInfo With { _
                .Name = "NonmemberLoc", _
                .ColumnName = "NONMEMBER_LOC", _
                .Type = GetType(String), _
                .PropertyType = PropertyTypeEnum.Attribute, _
                .Caption = "Nonmember Loc", _
                .Description = "Nonmember Loc", _
                .IsValueType = True, _
                .IsRequired = True, _
                .Unicode = False, _
                .KeyPosition=0, _
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.RODIISCreate _
            }
            ' Last column described before registration. Any column added later must also get a
            ' matching getter in UserDefinedCompanyHierarchyView.
            M_USR_COMP_CONTACTS_VW_NonmemberLoc.MaxLength = 8000
            Schema.Add(M_USR_COMP_CONTACTS_VW_NonmemberLoc)


            ' Registers the schema only after all properties are added, so anything that reads the
            ' registered schema sees the complete column set.
            Schemas.Add(Schema)

        End Sub

		''' <summary>
		''' Shared, so binding code can get item property descriptors without an instance. It works
		''' out the item type the same way InitializeClass does.
		''' </summary>
		Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
			Dim ListItemType as Type = App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyHierarchyView))
			Dim ListItemPropertyDescriptorsMethod as System.Reflection.MethodInfo 
			' FlattenHierarchy with Static and Public also finds a public shared
			' PropertyDescriptors declared on a base class of the item type. Only a parameterless
			' match can be invoked with Nothing below.
			ListItemPropertyDescriptorsMethod = ListItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			If ListItemPropertyDescriptorsMethod Is Nothing Then 
				' Falls back to the standard component model descriptors of the item type when no
				' such method exists.
				Return ComponentModel.TypeDescriptor.GetProperties(ListItemType)
			Else
				' Invokes the shared method with no target and no arguments. The returned object
				' is treated as a PropertyDescriptorCollection, so a method with a different
				' return type fails here.
				Return ListItemPropertyDescriptorsMethod.Invoke(Nothing, Nothing)
			End If
		End Function

    End Class

#End Region

#Region "UserDefinedCompanyHierarchyView"

    ''' <summary>
    ''' Item type the collection above creates. It is read-only, and its getter names must match the
    ''' schema property Names exactly, since Getter looks values up by name.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCompanyHierarchyView
        Inherits CALNENIX.API.Core.BusinessObject
        Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyHierarchyView

        ''' <summary>
        ''' Parameterless constructor with no setup of its own.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Attached to a collection with no row, like the contacts view.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Normal path when the collection loads rows: each DataRow becomes one item whose getters
        ''' read from it.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds the item against an explicit schema without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor; the base restores the state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        
#Region "UserDefinedCompanyHierarchyView Properties"

        ''' <summary>
        ''' All getters follow one pattern: Getter with the schema Name, then CType to the declared
        ''' type. A null result gives Nothing for strings and 0 for numbers.
        ''' </summary>
        Public Overridable ReadOnly Property OrganizationMasterCustomerId() As String Implements IUserDefinedCompanyHierarchyView.OrganizationMasterCustomerId
            Get
                Return CType(Getter("OrganizationMasterCustomerId"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed Integer to match the IntegerValuePropertyInfo in the schema, so values fall in 0
        ''' to 999 when the schema range holds.
        ''' </summary>
        Public Overridable ReadOnly Property OrganizationSubcustomerId() As Integer Implements IUserDefinedCompanyHierarchyView.OrganizationSubcustomerId
            Get
                Return CType(Getter("OrganizationSubcustomerId"), Integer)
            End Get
        End Property
        
        Public Overridable ReadOnly Property OrganizationName() As String Implements IUserDefinedCompanyHierarchyView.OrganizationName
            Get
                Return CType(Getter("OrganizationName"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property OrganizationCustomerClassCode() As String Implements IUserDefinedCompanyHierarchyView.OrganizationCustomerClassCode
            Get
                Return CType(Getter("OrganizationCustomerClassCode"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Not required in the schema, so this may be Nothing for top-level organizations.
        ''' </summary>
        Public Overridable ReadOnly Property ImmedParentMasterCustomerId() As String Implements IUserDefinedCompanyHierarchyView.ImmedParentMasterCustomerId
            Get
                Return CType(Getter("ImmedParentMasterCustomerId"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ParentMasterCustomerId() As String Implements IUserDefinedCompanyHierarchyView.ParentMasterCustomerId
            Get
                Return CType(Getter("ParentMasterCustomerId"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Integer, with the same 0 to 999 range as the organization subcustomer id.
        ''' </summary>
        Public Overridable ReadOnly Property ParentSubcustomerId() As Integer Implements IUserDefinedCompanyHierarchyView.ParentSubcustomerId
            Get
                Return CType(Getter("ParentSubcustomerId"), Integer)
            End Get
        End Property
        
        Public Overridable ReadOnly Property ParentName() As String Implements IUserDefinedCompanyHierarchyView.ParentName
            Get
                Return CType(Getter("ParentName"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Returned as raw text, exactly as stored in the view.
        ''' </summary>
        Public Overridable ReadOnly Property HasParent() As String Implements IUserDefinedCompanyHierarchyView.HasParent
            Get
                Return CType(Getter("HasParent"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Also text; callers must interpret the stored value themselves.
        ''' </summary>
        Public Overridable ReadOnly Property IsMultilevel() As String Implements IUserDefinedCompanyHierarchyView.IsMultilevel
            Get
                Return CType(Getter("IsMultilevel"), String)
            End Get
        End Property
        
        Public Overridable ReadOnly Property NonmemberSubscription() As String Implements IUserDefinedCompanyHierarchyView.NonmemberSubscription
            Get
                Return CType(Getter("NonmemberSubscription"), String)
            End Get
        End Property
        
        ''' <summary>
        ''' Backed by column NONMEMBER_LOC through the schema mapping; the getter only needs the
        ''' property name.
        ''' </summary>
        Public Overridable ReadOnly Property NonmemberLoc() As String Implements IUserDefinedCompanyHierarchyView.NonmemberLoc
            Get
                Return CType(Getter("NonmemberLoc"), String)
            End Get
        End Property
        
#End Region
        
    End Class

#End Region

End Namespace

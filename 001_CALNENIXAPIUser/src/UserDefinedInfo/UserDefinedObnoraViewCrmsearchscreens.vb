' Loads rows of the database view USR_OBNORA_VW_CRMSearchScreen into a typed collection of
' UserDefinedObnoraViewCrmsearchscreen items. InitializeClass resolves the list and item types
' through Global.App, and InitializeSchema describes each view column: its property name, type,
' length limit and key position. Fill(MasterCustomerId, SubcustomerId) rebuilds the Filter from
' that key pair and then calls the inherited parameterless Fill to run the query. Indexing past
' either end returns Nothing instead of throwing, and AddNew chains CreateNew, Add and the indexer
' to append a blank item and hand it back.
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports Microsoft.VisualBasic

Imports CALNENIX.Enumerations
Imports CALNENIX.Utility
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Database

Namespace UserDefinedInfo
    ''' <summary>
    ''' Collection of rows from the USR_OBNORA_VW_CRMSearchScreen view, one item per row. A row is
    ''' identified by the pair MasterCustomerId and SubcustomerId, which is the same pair that Fill
    ''' filters on.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewCrmsearchscreens
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewCrmsearchscreens

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' The Name given here is kept by InitializeClass; only an empty Name is replaced with the
        ''' class name.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' _ListType and _ItemType come from Global.App's mapping for each interface rather than
        ''' from this class directly, so the concrete types depend on what the application has
        ''' registered.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then
                Name = "UserDefinedObnoraViewCrmsearchscreens"
            End If
            CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedObnoraViewCrmsearchscreens)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewCrmsearchscreen)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCrmsearchscreen Implements IUserDefinedObnoraViewCrmsearchscreens.Item
            Get
                ' And evaluates both tests; either one failing, as with nIndex -1 or nIndex 3 when
                ' Items.Count is 3, falls through to return Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCrmsearchscreen)
                End If

                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' The two arguments are the view's key columns (KeyPosition 1 and 2), so one call selects
        ''' the rows for a single customer and sub-customer pair.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Int32) Implements IUserDefinedObnoraViewCrmsearchscreens.Fill
            ' Resetting first stops criteria from an earlier Fill on this collection from being
            ' combined with the new pair.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' The integer is passed to Filter as text, so SubcustomerId 5 becomes the value "5".
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            ' Me.Fill with no arguments resolves to the inherited overload, which runs the query
            ' using the Filter built above.
            Me.Fill()
        End Sub

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCrmsearchscreen) As Integer Implements IUserDefinedObnoraViewCrmsearchscreens.Add
            MyBase.Add(Item)
            ' The returned index is Count - 1, taken after the base Add. With two items already
            ' held, Count becomes 3 and the result is 2.
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewCrmsearchscreen Implements IUserDefinedObnoraViewCrmsearchscreens.AddNew
            ' CreateNew builds an item, Add appends it and returns its index, and the indexer
            ' reads it back as the interface type.
            Return (Me.Item(Me.Add(Me.CreateNew)))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedObnoraViewCrmsearchscreen Implements IUserDefinedObnoraViewCrmsearchscreens.CreateNew
            ' The base object is cast to IUserDefinedObnoraViewCrmsearchscreen. If it does not
            ' implement that interface, the cast throws.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewCrmsearchscreen)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCrmsearchscreen) Implements IUserDefinedObnoraViewCrmsearchscreens.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Builds the one schema for this collection; every Name set below must match a key that
        ''' the item class passes to Getter.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim newSchema As ISchema

            newSchema = New Schema()
            ' The schema is named after the full name of the list interface, not after the view.
            newSchema.Name = _ListInterface.FullName
            newSchema.ItemCaption = "USR_OBNORA_VW_CRMSearchScreen"
            newSchema.TableName = "USR_OBNORA_VW_CRMSearchScreen"
            ' The object is marked as a view, and TableName gives the name that is queried.
            newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            Dim propMasterCustomerId As StringValuePropertyInfo
            propMasterCustomerId = New StringValuePropertyInfo()
            With propMasterCustomerId
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 and 2 on MasterCustomerId and SubcustomerId form a two-part key;
                ' every other column uses 0 and is not part of it.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 12
            End With
            newSchema.Add(propMasterCustomerId)

            Dim propSubcustomerId As IntegerValuePropertyInfo
            propSubcustomerId = New IntegerValuePropertyInfo()
            With propSubcustomerId
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Private
                ' SubcustomerId starts at 0 and is limited to the range 0 through 999.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            newSchema.Add(propSubcustomerId)

            Dim propLabelName As StringValuePropertyInfo
            propLabelName = New StringValuePropertyInfo()
            With propLabelName
                .Name = "LabelName"
                .ColumnName = "LABEL_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Label Name"
                .Description = "Label Name"
                .IsValueType = True
                ' LabelName, Subsidiary, Member and Email are required along with the two key
                ' columns; the other columns are optional.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Several text columns share a MaxLength of 8000, while the code-like columns have
                ' small limits, such as 12 for customer ids and 6 for State.
                .MaxLength = 8000
            End With
            newSchema.Add(propLabelName)

            Dim propRecordType As StringValuePropertyInfo
            propRecordType = New StringValuePropertyInfo()
            With propRecordType
                .Name = "RecordType"
                .ColumnName = "RECORD_TYPE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Record Type"
                .Description = "Record Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            newSchema.Add(propRecordType)

            Dim propEmployerCustomerId As StringValuePropertyInfo
            propEmployerCustomerId = New StringValuePropertyInfo()
            With propEmployerCustomerId
                .Name = "EmployerCustomerId"
                .ColumnName = "EMPLOYER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Employer Customer Id"
                .Description = "Employer Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 12
            End With
            newSchema.Add(propEmployerCustomerId)

            Dim propEmployerName As StringValuePropertyInfo
            propEmployerName = New StringValuePropertyInfo()
            With propEmployerName
                .Name = "EmployerName"
                .ColumnName = "EMPLOYER_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Employer Name"
                .Description = "Employer Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            newSchema.Add(propEmployerName)

            Dim propSubsidiary As StringValuePropertyInfo
            propSubsidiary = New StringValuePropertyInfo()
            With propSubsidiary
                .Name = "Subsidiary"
                .ColumnName = "SUBSIDIARY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Subsidiary"
                .Description = "Subsidiary"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            newSchema.Add(propSubsidiary)

            Dim propCity As StringValuePropertyInfo
            propCity = New StringValuePropertyInfo()
            With propCity
                .Name = "City"
                .ColumnName = "CITY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "City"
                .Description = "City"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 40
            End With
            newSchema.Add(propCity)

            Dim propState As StringValuePropertyInfo
            propState = New StringValuePropertyInfo()
            With propState
                .Name = "State"
                .ColumnName = "STATE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "State"
                .Description = "State"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 6
            End With
            newSchema.Add(propState)

            Dim propCountryCode As StringValuePropertyInfo
            propCountryCode = New StringValuePropertyInfo()
            With propCountryCode
                .Name = "CountryCode"
                .ColumnName = "COUNTRY_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Country Code"
                .Description = "Country Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 5
            End With
            newSchema.Add(propCountryCode)

            Dim propPostalCode As StringValuePropertyInfo
            propPostalCode = New StringValuePropertyInfo()
            With propPostalCode
                .Name = "PostalCode"
                .ColumnName = "POSTAL_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Postal Code"
                .Description = "Postal Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 15
            End With
            newSchema.Add(propPostalCode)

            Dim propMember As StringValuePropertyInfo
            propMember = New StringValuePropertyInfo()
            With propMember
                .Name = "Member"
                .ColumnName = "MEMBER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Member"
                .Description = "Member"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            newSchema.Add(propMember)

            Dim propEmail As StringValuePropertyInfo
            propEmail = New StringValuePropertyInfo()
            With propEmail
                .Name = "Email"
                .ColumnName = "EMAIL"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Email"
                .Description = "Email"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 100
            End With
            newSchema.Add(propEmail)

            ' Nothing is added to Schemas until all thirteen property definitions are built.
            Schemas.Add(newSchema)
        End Sub

#Region " Public Methods "

        ''' <summary>
        ''' Gives the bindable properties of the item type without needing an instance, using
        ''' whatever concrete type Global.App maps to the item interface.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewCrmsearchscreen))
            ' FlattenHierarchy allows a public static PropertyDescriptors declared on a base class
            ' of the item type to be found as well.
            Dim method As MethodInfo = apiType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If method Is Nothing Then
                ' If no such method exists, the standard TypeDescriptor reflection over the type's
                ' properties is used instead.
                Return TypeDescriptor.GetProperties(apiType)
            Else
                ' The method is static, so it is called with no target object and no arguments,
                ' and its result is cast to PropertyDescriptorCollection.
                Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class
End Namespace

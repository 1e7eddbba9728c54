' Extends two pairs of customer-info business object classes with extra user-defined columns. In
' each pair, the plural-named class overrides InitializeSchema: it runs the base setup first, then
' appends property descriptors that map a property name to a database column along with its type,
' caption, length or numeric range, and default. The singular class exposes matching typed
' properties that read and write through the base Getter and Setter using the same name string the
' schema registers. Those strings must therefore match exactly between the two classes of a pair.
' Every constructor only forwards its arguments to a base constructor.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared
Imports System.Data

Namespace CustomerInfo


#Region "CustomerRelatedDocuments"

    ''' <summary>
    ''' Adds four user-defined columns (two strings, two longs) to the base related-documents
    ''' schema, and marks it serializable so instances can cross serialization boundaries.
    ''' </summary>
    <Serializable()> _
    Public Class CustomerRelatedDocuments
        Inherits CALNENIX.API.Base.CustomerInfo.CustomerRelatedDocuments

#Region "Constructors"

        ''' <summary>
        ''' The body is empty, so VB implicitly calls the base parameterless constructor.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Scopes the object to an organisation and organisation unit by passing both ids to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, _
                       ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Builds the object as a named child of another business object, which the base keeps
        ''' track of.
        ''' </summary>
        Public Sub New(ByVal Name As String, _
                       ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; forwarding to the base lets the base restore its own state,
        ''' including the schema-backed values.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "InitializeSchema"

        ''' <summary>
        ''' Called by the base to build the schema; the base columns must be registered before the
        ''' user-defined ones are appended.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' Without this call the schema would hold only the four columns added below, losing
            ' every base column.
            MyBase.InitializeSchema()

            With Schema
                ' Marks the schema as backed by a table.
                .DatabaseObjectType = DatabaseObjectTypeEnum.Table

                ' These two variables are reused: each is given a New instance before it is
                ' configured, so every Add receives a distinct descriptor rather than a mutated
                ' copy of one already added.
                Dim lngProp As LongValuePropertyInfo
                Dim strProp As StringValuePropertyInfo

                ' Opportunity code: optional, non-Unicode string of up to 8000 characters with no
                ' default value.
                strProp = New StringValuePropertyInfo
                With strProp
                    .Name = "UserDefinedOpportunityCode"
                    .ColumnName = "USR_OPPORTUNITY_CODE"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Opportunity Code"
                    .Description = "Opportunity Code"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .MaxLength = 8000
                End With
                .Add(strProp)

                ' Change id: optional Long defaulting to 0 and limited to 0..999999999999, so any
                ' value of up to twelve digits is accepted; 1000000000000 lies above MaxValue.
                lngProp = New LongValuePropertyInfo
                With lngProp
                    .Name = "UserDefinedCmChangeId"
                    .ColumnName = "USR_CM_CHANGE_ID"
                    .Type = GetType(Long)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Cm Change Id"
                    .Description = "Cm Change Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    ' CType keeps the default and bounds typed as Long, matching .Type, rather
                    ' than leaving them as Integer literals.
                    .DefaultValue = CType(0, Long)
                    .MinValue = CType(0, Long)
                    .MaxValue = CType(999999999999, Long)
                End With
                .Add(lngProp)

                ' Course code uses the same optional, non-Unicode, 8000-character settings as the
                ' opportunity code.
                strProp = New StringValuePropertyInfo
                With strProp
                    .Name = "UserDefinedCourseCode"
                    .ColumnName = "USR_COURSE_CODE"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Course Code"
                    .Description = "Course Code"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .MaxLength = 8000
                End With
                .Add(strProp)

                ' Product id uses the same Long default and 0..999999999999 range as the change
                ' id.
                lngProp = New LongValuePropertyInfo
                With lngProp
                    .Name = "UserDefinedProductId"
                    .ColumnName = "USR_PRODUCT_ID"
                    .Type = GetType(Long)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Product Id"
                    .Description = "Product Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = CType(0, Long)
                    .MinValue = CType(0, Long)
                    .MaxValue = CType(999999999999, Long)

                End With
                .Add(lngProp)


            End With
        End Sub

#End Region

    End Class

#End Region

#Region "CustomerRelatedDocument"

    ''' <summary>
    ''' Row-level object whose typed properties read and write the four columns registered by
    ''' CustomerRelatedDocuments.InitializeSchema, matched by the name strings.
    ''' </summary>
    <Serializable()> _
    Public Class CustomerRelatedDocument
        Inherits CALNENIX.API.Base.CustomerInfo.CustomerRelatedDocument

#Region "Constructors"

        ''' <summary>
        ''' Creates a standalone instance with no container.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an instance owned by the given collection.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow inside the given collection, so the property values come from
        ''' that row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Creates an instance from a schema supplied directly instead of one taken from a
        ''' container.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor, needed alongside the Serializable attribute.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Bindable so data-bound controls can use the property. CType(Nothing, String) yields
        ''' Nothing, so an unset value reads as Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedOpportunityCode() As String
            Get
                Return CType(Getter("UserDefinedOpportunityCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedOpportunityCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' CType turns a Nothing value into 0; a DBNull value would instead raise
        ''' InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCmChangeId() As Long
            Get
                Return CType(Getter("UserDefinedCmChangeId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("UserDefinedCmChangeId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the course code column through the registered name string.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCourseCode() As String
            Get
                Return CType(Getter("UserDefinedCourseCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedCourseCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Any range limits come from the schema's 0..999999999999 bounds, not from this property.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedProductId() As Long
            Get
                Return CType(Getter("UserDefinedProductId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("UserDefinedProductId", Value)
            End Set
        End Property

#End Region

    End Class

#End Region

#Region "CustomerRelationshipCode"

    ''' <summary>
    ''' Inherits from the Generated namespace class instead of the Base one, and adds four Boolean
    ''' flags and one long description to that schema.
    ''' </summary>
    <Serializable()> _
    Public Class CustomerRelationshipCodes
        Inherits CALNENIX.API.Generated.CustomerInfo.CustomerRelationshipCodes

#Region "Constructors"

        ''' <summary>
        ''' The empty body implicitly calls the base parameterless constructor.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal OrgId As String, _
                       ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, _
                       ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "InitializeSchema"

        ''' <summary>
        ''' Same pattern as the related-documents schema: run the base setup first, then append the
        ''' user-defined columns.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.Table

                ' Both variables are reassigned with New before each use, so every added
                ' descriptor is a separate object.
                Dim blPrp As BooleanValuePropertyInfo, strProp As StringValuePropertyInfo


                ' Web-enabled flag: optional Boolean that defaults to False.
                blPrp = New BooleanValuePropertyInfo
                With blPrp
                    .Name = "UserDefinedWebEnabledFlag"
                    .ColumnName = "USR_WEB_ENABLED_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Web Enabled Flag"
                    .Description = "Web Enabled Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(blPrp)

                ' Key census contact flag: optional, default False.
                blPrp = New BooleanValuePropertyInfo
                With blPrp
                    .Name = "UserDefinedKeyCensusContactFlag"
                    .ColumnName = "USR_KEY_CENSUS_CONTACT_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Key Census Contact Flag"
                    .Description = "Key Census Contact Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(blPrp)

                ' Allow-multiple flag: optional, default False; nothing in this class connects it
                ' to the key census contact flag.
                blPrp = New BooleanValuePropertyInfo
                With blPrp
                    .Name = "UserDefinedAllowMultipleKeyCensusContactFlag"
                    .ColumnName = "USR_ALLOW_MULTIPLE_KEY_CENSUS_CONTACT_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Allow Multiple Key Census Contacts"
                    .Description = "Allow Multiple Key Census Contacts"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(blPrp)


                ' Long description: optional non-Unicode string limited to 255 characters, much
                ' shorter than the 8000-character strings in the related-documents schema; its
                ' caption is simply "Description".
                strProp = New StringValuePropertyInfo
                With strProp
                    .Name = "UserDefinedRelationshipCodeLongDescription"
                    .ColumnName = "USR_RELATIONSHIP_CODE_LONG_DESCR"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Description"
                    .Description = "Description"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .MaxLength = 255
                End With
                .Add(strProp)

                ' Optional Boolean that defaults to False; its caption comes from the column's
                ' label text.
                blPrp = New BooleanValuePropertyInfo
                With blPrp
                    .Name = "UserDefinedHrIntegrationFlag"
                    .ColumnName = "USR_HR_INTEGRATION_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "High Roads Integration"
                    .Description = "High Roads Integration"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(blPrp)


            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Row-level object exposing the five user-defined columns registered by
    ''' CustomerRelationshipCodes.InitializeSchema.
    ''' </summary>
    <Serializable()> _
    Public Class CustomerRelationshipCode
        Inherits CALNENIX.API.Base.CustomerInfo.CustomerRelationshipCode

#Region "Constructors"

        ''' <summary>
        ''' Creates a standalone instance with no container.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow belonging to the given collection.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' CType(Nothing, Boolean) yields False, which matches the schema default for this flag.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedWebEnabledFlag() As Boolean
            Get
                Return CType(Getter("UserDefinedWebEnabledFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("UserDefinedWebEnabledFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' Get and Set both depend on the exact name string registered in the schema.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedKeyCensusContactFlag() As Boolean
            Get
                Return CType(Getter("UserDefinedKeyCensusContactFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("UserDefinedKeyCensusContactFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' Each flag is stored on its own; setting this one does not change the key census contact
        ''' flag.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAllowMultipleKeyCensusContactFlag() As Boolean
            Get
                Return CType(Getter("UserDefinedAllowMultipleKeyCensusContactFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("UserDefinedAllowMultipleKeyCensusContactFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' Any 255-character limit comes from the schema's MaxLength; the setter passes the value
        ''' through unchanged.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRelationshipCodeLongDescription() As String
            Get
                Return CType(Getter("UserDefinedRelationshipCodeLongDescription"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedRelationshipCodeLongDescription", Value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the integration flag column; an unset value reads as False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedHrIntegrationFlag() As Boolean
            Get
                Return CType(Getter("UserDefinedHrIntegrationFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("UserDefinedHrIntegrationFlag", Value)
            End Set
        End Property

#End Region

    End Class

#End Region

End Namespace

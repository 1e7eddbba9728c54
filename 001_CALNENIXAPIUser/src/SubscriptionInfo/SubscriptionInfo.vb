Imports System.ComponentModel


Imports CALNENIX.API.Base.SubscriptionInfo
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations

Namespace SubscriptionInfo

#Region " SubscriptionProducts "

    ''' <summary>
    ''' The <see cref="SubscriptionProducts">SubscriptionProducts collection</see> class.
    ''' </summary>
    ''' <remarks>
    ''' A collection of <see cref="SubscriptionProduct"/> objects.
    ''' </remarks>
    ''' <seealso cref="SubscriptionProduct"/>
    <Serializable()> _
    Public Class SubscriptionProducts
        Inherits Global.CALNENIX.API.Base.SubscriptionInfo.SubscriptionProducts

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProducts collection class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProducts Collection
        ''' </summary>
        ''' <param name="OrgId">The org id.</param>
        ''' <param name="OrgUnitId">The org unit id.</param>
        Public Sub New(ByVal OrgId As String, _
                       ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProducts collection class
        ''' </summary>
        ''' <param name="Name">The sub collection name.</param>
        ''' <param name="ParentObject">The parent business object of the sub collection</param>
        Public Sub New(ByVal Name As String, _
                       ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, _
                       ParentObject)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProducts collection class.
        ''' </summary>
        ''' <param name="info">A <see cref="System.Runtime.Serialization.SerializationInfo">SerializationInfo object</see></param>
        ''' <param name="context">A <see cref="System.Runtime.Serialization.StreamingContext">StreamingContext</see></param>
        ''' <remarks>SerializationInfo and StreamingContext are used by the .Net runtime</remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        ''' <summary>
        ''' Initializes the current instance <see cref="ISchema">Schema</see>.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' The base schema is built first, so the three poster properties are appended to it
            ' instead of being set up before the base properties exist.
            MyBase.InitializeSchema()

            With Me.Schema

                ' This is assigned after the base call, so this value, not any the base set, is
                ' what the schema keeps.
                .DatabaseObjectType = DatabaseObjectTypeEnum.None

                ' In Visual Basic an As clause applies to every name before it, so both variables
                ' are CodePropertyInfo.
                Dim posterLanguageInfo, posterMunicipalityInfo As CodePropertyInfo

                Dim posterTypeInfo As New CodePropertyInfo()
                With posterTypeInfo
                    ' This Name must match the key that SubscriptionProduct passes to Getter and
                    ' Setter for UserDefinedPosterType. ColumnName is the stored field.
                    .Name = "UserDefinedPosterType"
                    .ColumnName = "USR_POSTER_TYPE"
                    .Type = GetType(AppCode)
                    .PropertyType = PropertyTypeEnum.CodeProperty
                    .Caption = "Poster Type"
                    .Description = "Poster Type"
                    .IsValueType = True
                    ' The property is optional, so a product may have no poster type.
                    ' UserDefinedPosterTypeString then returns String.Empty.
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Private
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    ' The poster type is an AppCode of Type POSTER_MUNICIPALITY, the same Type the
                    ' municipality below uses for its AppSubcode.
                    .Parameters.Add(New CodeParameter("Type", "POSTER_MUNICIPALITY", False))
                End With
                ' The poster type is added before the municipality, whose Code parameter refers to
                ' this property's column.
                .Add(posterTypeInfo)

                posterMunicipalityInfo = New CodePropertyInfo()
                With posterMunicipalityInfo
                    .Name = "UserDefinedPosterMunicipality"
                    .ColumnName = "USR_POSTER_MUNICIPALITY"
                    ' This is an AppSubcode, unlike the other two poster properties, so its values
                    ' sit under a code rather than standing alone.
                    .Type = GetType(AppSubcode)
                    .PropertyType = PropertyTypeEnum.CodeProperty
                    .Caption = "Poster Municipality"
                    .Description = "Poster Municipality"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Private
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    .Parameters.Add(New CodeParameter("Type", "POSTER_MUNICIPALITY", False))
                    ' Unlike the fixed Subsystem and Type literals, this parameter names the
                    ' USR_POSTER_TYPE column and is the only one passed True. This ties the
                    ' municipality codes to the product's poster type.
                    .Parameters.Add(New CodeParameter("Code", "USR_POSTER_TYPE", True))
                End With
                .Add(posterMunicipalityInfo)

                posterLanguageInfo = New CodePropertyInfo()
                With posterLanguageInfo
                    .Name = "UserDefinedPosterLanguage"
                    .ColumnName = "USR_POSTER_LANGUAGE"
                    .Type = GetType(AppCode)
                    .PropertyType = PropertyTypeEnum.CodeProperty
                    .Caption = "Poster Language"
                    .Description = "Poster Language"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Private
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    ' The language has no Code parameter, so its list does not depend on the
                    ' poster type.
                    .Parameters.Add(New CodeParameter("Type", "POSTER_LANGUAGE", False))
                End With
                .Add(posterLanguageInfo)


            End With

        End Sub

    End Class
#End Region

#Region " SubscriptionProduct "

    ''' <summary>
    ''' The <see cref="SubscriptionProduct">SubscriptionProduct business object</see> class.
    ''' </summary>
    ''' <seealso cref="SubscriptionProducts"/>
    <Serializable()> _
    Public Class SubscriptionProduct
        Inherits Global.CALNENIX.API.Base.SubscriptionInfo.SubscriptionProduct

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProduct business object class
        ''' </summary>
        Public Sub New()
            ' Each base constructor is declared again because Visual Basic constructors are not
            ' inherited.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProduct business object class.
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProduct business object class.
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        ''' <param name="Row">The underlying <see cref="System.Data.DataRow">data row</see> .</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection, _
                       ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProduct business object class
        ''' </summary>
        ''' <param name="Schema">The <see cref="ISchema">Schema</see> for the business object.</param>
        ''' <remarks>Typically the schema contains property metadata information.</remarks>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the SubscriptionProduct  business object class.
        ''' </summary>
        ''' <param name="info">A <see cref="System.Runtime.Serialization.SerializationInfo">SerializationInfo object</see></param>
        ''' <param name="context">A <see cref="System.Runtime.Serialization.StreamingContext">StreamingContext</see></param>
        ''' <remarks>SerializationInfo and StreamingContext are used by the .Net runtime</remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The runtime uses this constructor to deserialize a product, so it must remain even
            ' though it only forwards to the base class.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " UserDefinedPosterType "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedPosterType</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedPosterTypeString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedPosterTypeString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterType() As ICode
            Get
                ' The key must match the Name given in SubscriptionProducts.InitializeSchema. The
                ' String property reads the same key.
                Return CType(Me.Getter("UserDefinedPosterType"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedPosterType", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedPosterType</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterTypeString() As String
            Get
                Dim code_value As ICode
                ' This reads the raw key, so an override of UserDefinedPosterType does not change
                ' the string returned.
                code_value = CType(Me.Getter("UserDefinedPosterType"), ICode)
                If code_value Is Nothing Then
                    Return String.Empty
                Else
                    Return code_value.Code
                End If
            End Get
            Set(value As String)
                ' UserDefinedPosterType must return an object here, since its List performs the
                ' lookup. The matching code object is stored, not the string.
                UserDefinedPosterType = UserDefinedPosterType.List(value).ToCodeObject
            End Set
        End Property
#End Region

#Region " UserDefinedPosterMunicipality "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedPosterMunicipality</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedPosterMunicipalityString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedPosterMunicipalityString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterMunicipality() As ICode
            Get
                Return CType(Me.Getter("UserDefinedPosterMunicipality"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedPosterMunicipality", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedPosterMunicipality</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterMunicipalityString() As String
            Get
                Dim code_value As ICode
                ' An unset municipality, which the schema allows, reads back as String.Empty.
                code_value = CType(Me.Getter("UserDefinedPosterMunicipality"), ICode)
                If code_value Is Nothing Then
                    Return String.Empty
                Else
                    Return code_value.Code
                End If
            End Get
            Set(value As String)
                ' The lookup runs through the current municipality's List, whose schema entry
                ' takes its code from USR_POSTER_TYPE. The value is resolved within the poster
                ' type the product holds.
                UserDefinedPosterMunicipality = UserDefinedPosterMunicipality.List(value).ToCodeObject
            End Set
        End Property
#End Region

#Region " UserDefinedPosterLanguage "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedPosterLanguage</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedPosterLanguageString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedPosterLanguageString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterLanguage() As ICode
            Get
                Return CType(Me.Getter("UserDefinedPosterLanguage"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedPosterLanguage", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedPosterLanguage</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPosterLanguageString() As String
            Get
                Dim code_value As ICode
                ' This shares the key with UserDefinedPosterLanguage, so both properties reflect
                ' one stored value.
                code_value = CType(Me.Getter("UserDefinedPosterLanguage"), ICode)
                If code_value Is Nothing Then
                    Return String.Empty
                Else
                    Return code_value.Code
                End If
            End Get
            Set(value As String)
                ' This needs a non-Nothing UserDefinedPosterLanguage to reach its List. The code
                ' object found for value is what gets stored.
                UserDefinedPosterLanguage = UserDefinedPosterLanguage.List(value).ToCodeObject
            End Set
        End Property
#End Region

    End Class
#End Region


End Namespace

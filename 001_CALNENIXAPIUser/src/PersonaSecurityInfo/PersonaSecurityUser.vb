Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data

Imports CALNENIX.API.Core
Imports CALNENIX.API.Base.PersonaSecurityInfo
Imports CALNENIX.API.Base
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations
Imports CALNENIX.API.User.UserDefinedInfo
Namespace PersonaSecurityInfo

    '***************************************************************************
    '** USER DEFINABLE PROPERTIES IN USR COLLECTION, GENERATED BUSINESS OBJECT
    '***************************************************************************

#Region " PersonaSecurityInfo User Class "

    ''' <summary>
    ''' The <see cref="PersonaSecurityUser">PersonaSecurityUser business object</see> class.
    ''' </summary>
    <Serializable()> _
    Public Class PersonaSecurityUser
        Inherits Global.CALNENIX.API.Base.PersonaSecurityInfo.PersonaSecurityUser

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the PersonaSecurityUser business object class
        ''' </summary>
        Public Sub New()
            ' Constructors are not inherited in Visual Basic, so each base constructor that
            ' callers or the runtime may need is declared again here and passed straight through.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PersonaSecurityUser business object class.
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PersonaSecurityUser business object class.
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        ''' <param name="Row">The underlying <see cref="System.Data.DataRow">data row</see> .</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection, _
                       ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PersonaSecurityUser business object class
        ''' </summary>
        ''' <param name="Schema">The <see cref="ISchema">Schema</see> for the business object.</param>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PersonaSecurityUser business object class.
        ''' </summary>
        ''' <param name="info">A <see cref="System.Runtime.Serialization.SerializationInfo">SerializationInfo object</see></param>
        ''' <param name="context">A <see cref="System.Runtime.Serialization.StreamingContext">StreamingContext</see></param>
        ''' <remarks>SerializationInfo and StreamingContext are used by the .Net runtime</remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The runtime calls this constructor to rebuild a serialized instance. Because
            ' constructors are not inherited, removing it breaks deserialization of this class.
            ' All state goes to the base class, since this class declares no fields of its own.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " UserDefinedStbRate "

        ''' <summary>
        ''' Gets or sets the <b>UserDefinedStbRate</b> property value.
        ''' </summary>
        ''' <value>A <b>System.Decimal</b></value>
        ''' <returns>A <b>System.Decimal</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedStbRate() As Decimal
            Get
                ' Getter and Setter are keyed by the property name string, so the literals in the
                ' getter and the setter must stay identical. If Getter returns Nothing, CType
                ' yields 0 rather than throwing.
                Return CType(Me.Getter("UserDefinedStbRate"), Decimal)
            End Get
            Set(value As Decimal)
                Me.Setter("UserDefinedStbRate", value)
            End Set
        End Property
#End Region

#Region " UserDefinedDepartment "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedDepartment</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedDepartmentString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedDepartmentString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedDepartment() As ICode
            Get
                ' UserDefinedDepartment and UserDefinedDepartmentString use the same key,
                ' "UserDefinedDepartment". They are two views of one stored value, so setting
                ' either one changes what the other returns.
                Return CType(Me.Getter("UserDefinedDepartment"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedDepartment", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedDepartment</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedDepartmentString() As String
            Get
                Dim code_value As ICode
                ' This reads the raw key, not the UserDefinedDepartment property, so an override
                ' of that property does not change the string returned here.
                code_value = CType(Me.Getter("UserDefinedDepartment"), ICode)
                ' An unset department reads back as String.Empty, never Nothing, so callers can
                ' compare the result without a null check.
                If code_value Is Nothing Then
                    return String.Empty
                Else
                    return code_value.Code
                End If
            End Get
            Set(value As String)
                ' The setter reads UserDefinedDepartment before assigning it, so that property
                ' must return an object at this point. What is stored is the code object found in
                ' its List for value, not the string itself. The assignment goes through the
                ' overridable property, unlike the getter above.
                UserDefinedDepartment = UserDefinedDepartment.List(value).ToCodeObject
            End Set
        End Property
#End Region

#Region " UserDefinedOffice "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedOffice</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedOfficeString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedOfficeString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedOffice() As ICode
            Get
                Return CType(Me.Getter("UserDefinedOffice"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedOffice", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedOffice</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedOfficeString() As String
            Get
                Dim code_value As ICode
                ' This uses the same key as UserDefinedOffice, so the string and the code object
                ' always describe one stored value. An unset office gives String.Empty.
                code_value = CType(Me.Getter("UserDefinedOffice"), ICode)
                If code_value Is Nothing Then
                    return String.Empty
                Else
                    return code_value.Code
                End If
            End Get
            Set(value As String)
                ' UserDefinedOffice must return an object here, because its List performs the
                ' lookup. The matching code object is stored, not the string.
                UserDefinedOffice = UserDefinedOffice.List(value).ToCodeObject
            End Set
        End Property
#End Region

#Region " UserDefinedSubscriptionDepartment "

        ''' <summary>
        ''' Gets or sets the current instance <b>UserDefinedSubscriptionDepartment</b> <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <see cref="ICode">Code object</see></value>
        ''' <returns>A <see cref="ICode">Code object</see></returns>
        ''' <remarks>UserDefinedSubscriptionDepartmentString is the unique code value</remarks>
        ''' <seealso cref="UserDefinedSubscriptionDepartmentString"/>
        <Bindable(True)> _
        Public Overridable Property UserDefinedSubscriptionDepartment() As ICode
            Get
                Return CType(Me.Getter("UserDefinedSubscriptionDepartment"), ICode)
            End Get
            Set(value As ICode)
                Me.Setter("UserDefinedSubscriptionDepartment", value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the <i>string unique code value</i> for the current instance <b>UserDefinedSubscriptionDepartment</b> 
        ''' <i>Code object</i> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedSubscriptionDepartmentString() As String
            Get
                Dim code_value As ICode
                ' This reads the raw key shared with UserDefinedSubscriptionDepartment, so an
                ' override of that property does not affect this getter.
                code_value = CType(Me.Getter("UserDefinedSubscriptionDepartment"), ICode)
                If code_value Is Nothing Then
                    return String.Empty
                Else
                    return code_value.Code
                End If
            End Get
            Set(value As String)
                ' This needs a non-Nothing UserDefinedSubscriptionDepartment to reach its List.
                ' The code object found for value replaces the current one.
                UserDefinedSubscriptionDepartment = UserDefinedSubscriptionDepartment.List(value).ToCodeObject
            End Set
        End Property
#End Region

#Region " UserDefinedQuicklinkSubscriptionFlag "

        ''' <summary>
        ''' Gets or sets the <b>UserDefinedQuicklinkSubscriptionFlag</b> property value.
        ''' </summary>
        ''' <value>A <b>System.Boolean</b></value>
        ''' <returns>A <b>System.Boolean</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedQuicklinkSubscriptionFlag() As Boolean
            Get
                ' A Nothing from Getter converts to False, so an unset flag reads the same as one
                ' set to False.
                Return CType(Me.Getter("UserDefinedQuicklinkSubscriptionFlag"), Boolean)
            End Get
            Set(value As Boolean)
                Me.Setter("UserDefinedQuicklinkSubscriptionFlag", value)
            End Set
        End Property
#End Region

#Region " UserDefinedMymemberSubscriptionFlag "

        ''' <summary>
        ''' Gets or sets the <b>UserDefinedMymemberSubscriptionFlag</b> property value.
        ''' </summary>
        ''' <value>A <b>System.Boolean</b></value>
        ''' <returns>A <b>System.Boolean</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedMymemberSubscriptionFlag() As Boolean
            Get
                ' As with the quicklink flag, an unset value reads as False.
                Return CType(Me.Getter("UserDefinedMymemberSubscriptionFlag"), Boolean)
            End Get
            Set(value As Boolean)
                Me.Setter("UserDefinedMymemberSubscriptionFlag", value)
            End Set
        End Property
#End Region

#Region "UserDefinedPictureUrl"

        ''' <summary>
        ''' Gets or sets the <b>UserDefinedPictureUrl</b> property value.
        ''' </summary>
        ''' <value>A <b>System.String</b></value>
        ''' <returns>A <b>System.String</b></returns>
        <Bindable(True)> _
        Public Overridable Property UserDefinedPictureUrl() As String
            Get
                ' Unlike the code-string properties, this getter does not substitute String.Empty.
                ' A Nothing from Getter comes back as Nothing, so callers must allow for it.
                Return CType(Me.Getter("UserDefinedPictureUrl"), String)
            End Get
            Set(value As String)
                Me.Setter("UserDefinedPictureUrl", value)
            End Set
        End Property

#End Region

#Region " Sub Collection "

#Region "UserDefinedPelvinexPlans"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedPelvinexPlans">user defined Pelvinex plan SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedPelvinexPlans">user defined Pelvinex plan SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedPelvinexPlans">user defined Pelvinex plan SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedPelvinexPlans SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedPelvinexPlans() As IUserDefinedPelvinexPlans
            Get
                ' This property is read-only. Callers change the plans through the returned
                ' collection, and this class never replaces the collection itself.
                Return CType(Me.Getter("UserDefinedPelvinexPlans"), IUserDefinedPelvinexPlans)
            End Get
        End Property
#End Region


#Region "UserDefinedPelvinexSpecProjs"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedPelvinexSpecProjs">user defined Pelvinex SpecProjs SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedPelvinexSpecProjs">user defined Pelvinex SpecProjs SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedPelvinexSpecProjs">user defined Pelvinex SpecProjs SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedPelvinexSpecProjs SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedPelvinexSpecProjs() As IUserDefinedPelvinexSpecProjs
            Get
                ' The key string equals the property name. Changing one without the other makes
                ' Getter look up a different entry.
                Return CType(Me.Getter("UserDefinedPelvinexSpecProjs"), IUserDefinedPelvinexSpecProjs)
            End Get
        End Property
#End Region

#Region "UserDefinedMelsalinProjects"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinProjects">user defined Melsalin projects SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinProjects">user defined Melsalin projects SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinProjects">user defined Melsalin projects SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinProjects SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinProjects() As IUserDefinedMelsalinProjects
            Get
                Return CType(Me.Getter("UserDefinedMelsalinProjects"), IUserDefinedMelsalinProjects)
            End Get
        End Property

#End Region

#Region "UserDefinedMelsalinProjectTimeSlips"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinProjectTimeSlips">user defined MelsalinProjectTimeSlips SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinProjectTimeSlips">user defined MelsalinProjectTimeSlip SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinProjectTimeSlips">user defined MelsalinProjectTimeSlip SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinProjectTimeSlips SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinProjectTimeSlips() As IUserDefinedMelsalinProjectTimeSlips
            Get
                Return CType(Me.Getter("UserDefinedMelsalinProjectTimeSlips"), IUserDefinedMelsalinProjectTimeSlips)
            End Get
        End Property
#End Region

#Region "UserDefinedMelsalinStaffDirectCodes"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinStaffDirectCodes">user defined melsalin staff direct codes SubCollection</see> 
        ''' for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinStaffDirectCodes">user defined melsalin staff direct codes SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinStaffDirectCodes">user defined melsalin staff direct codes SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinStaffDirectCodes SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinStaffDirectCodes() As IUserDefinedMelsalinStaffDirectCodes
            Get
                Return CType(Me.Getter("UserDefinedMelsalinStaffDirectCodes"), IUserDefinedMelsalinStaffDirectCodes)
            End Get
        End Property
#End Region

#Region "UserDefinedMelsalinStaffProjectRoles"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinStaffProjectRoles">user defined MelsalinStaff project roles SubCollection</see> 
        ''' for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinStaffProjectRoles">user defined MelsalinStaff project roles SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinStaffProjectRoles">user defined MelsalinStaff project roles SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinStaffProjectRoles SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinStaffProjectRoles() As IUserDefinedMelsalinStaffProjectRoles
            Get
                Return CType(Me.Getter("UserDefinedMelsalinStaffProjectRoles"), IUserDefinedMelsalinStaffProjectRoles)
            End Get
        End Property
#End Region

#Region "UserDefinedObnoraViewPelvinexStaffauditinfo"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedObnoraViewPelvinexStaffauditinfos">user defined Pelvinex staff audit info SubCollection</see> 
        ''' for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedObnoraViewPelvinexStaffauditinfos">user defined Pelvinex staff audit info SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedObnoraViewPelvinexStaffauditinfos">user defined Pelvinex staff audit info SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedObnoraViewPelvinexStaffauditinfos SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexStaffauditinfos() As IUserDefinedObnoraViewPelvinexStaffauditinfos
            Get
                ' The key is the plural property name, not the singular name of the surrounding
                ' region.
                Return CType(Me.Getter("UserDefinedObnoraViewPelvinexStaffauditinfos"), IUserDefinedObnoraViewPelvinexStaffauditinfos)
            End Get
        End Property
#End Region

#Region "UserDefinedObnoraViewPelvinexStaffplaninfos"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedObnoraViewPelvinexStaffplaninfos">user defined Pelvinex staff plan info SubCollection</see> 
        ''' for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedObnoraViewPelvinexStaffplaninfos">user defined Pelvinex staff plan info SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedObnoraViewPelvinexStaffplaninfos">user defined Pelvinex staff plan info SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedObnoraViewPelvinexStaffplaninfos SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexStaffplaninfos() As IUserDefinedObnoraViewPelvinexStaffplaninfos
            Get
                Return CType(Me.Getter("UserDefinedObnoraViewPelvinexStaffplaninfos"), IUserDefinedObnoraViewPelvinexStaffplaninfos)
            End Get
        End Property

#End Region

#Region "UserDefinedMelsalinViewStaffRolesSearchList"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinStaffRolesSearchViewList">User Defined Staff Roles Search SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinStaffRolesSearchViewList">User Defined Staff Roles Search SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinStaffRolesSearchViewList">User Defined Staff Roles Search SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinViewStaffRolesSearchList SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinViewStaffRolesSearchList() As IUserDefinedMelsalinStaffRolesSearchViewList
            Get
                ' The key follows the property name (MelsalinViewStaffRolesSearchList), not the
                ' interface name (MelsalinStaffRolesSearchViewList), which orders its words
                ' differently.
                Return CType(Me.Getter("UserDefinedMelsalinViewStaffRolesSearchList"), IUserDefinedMelsalinStaffRolesSearchViewList)
            End Get
        End Property
#End Region

#Region "UserDefinedMelsalinViewStaffRolesList"
        ''' <summary>
        ''' Gets the <see cref="IUserDefinedMelsalinViewStaffRolesList">User Defined staff Roles Info SubCollection</see> for the current instance.
        ''' </summary>
        ''' <value>A <see cref="IUserDefinedMelsalinViewStaffRolesList">User Defined staff Roles Info SubCollection</see></value>
        ''' <returns>A <see cref="IUserDefinedMelsalinViewStaffRolesList">User Defined staff Roles Info SubCollection</see></returns>
        ''' <remarks>
        ''' The UserDefinedMelsalinViewStaffRolesList SubCollection property.
        ''' </remarks>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinViewStaffRolesList() As IUserDefinedMelsalinViewStaffRolesList
            Get
                ' This is read-only like the other sub collections. Items are managed through the
                ' returned list.
                Return CType(Me.Getter("UserDefinedMelsalinViewStaffRolesList"), IUserDefinedMelsalinViewStaffRolesList)
            End Get
        End Property
#End Region

#End Region

    End Class
#End Region


End Namespace

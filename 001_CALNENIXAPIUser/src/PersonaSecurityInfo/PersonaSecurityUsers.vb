' Extends the base persona security users type with extra user-defined columns and child lists by
' appending property descriptors to its schema. The four constructors only forward their arguments
' to the base type, so all instance state lives there. InitializeSchema runs the base schema setup
' first and then appends one decimal, three code, two Boolean and one string column. It then adds
' ten list relationships, each joining this record's UserId to a field on a separate user-defined
' collection. Every descriptor added here is marked Internal.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Schema
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Enumerations

Namespace PersonaSecurityInfo

    ''' <summary>
    ''' Marked serializable so instances can go through .NET runtime serialization; the streaming
    ''' constructor further down is the matching half needed to rebuild them.
    ''' </summary>
    <Serializable()> _
    Public Class PersonaSecurityUsers

        Inherits CALNENIX.API.Base.PersonaSecurityInfo.PersonaSecurityUsers


#Region " Constructors "

        ''' <summary>
        ''' Parameterless constructor; all default initialisation is left to the base type.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Builds an instance scoped by organisation and organisation unit identifiers, which are
        ''' passed unchanged to the base type.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Creates the object under a name and a parent business object, both handed to the base
        ''' type as given.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor: the runtime calls it with the stored SerializationInfo, and
        ''' forwarding both arguments lets the base type restore the fields it owns.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region '  Constructors


#Region " MyBase Schema "
        ''' <summary>
        ''' Adds the user-defined properties to the schema inherited from the base type; each block
        ''' builds one descriptor inside its own With and only then adds it, so a descriptor is
        ''' fully configured before the schema sees it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' Must run first so the inherited descriptors are already in Schema before the
            ' user-defined ones below are appended after them.
            MyBase.InitializeSchema()
            With Schema
                ' Assigned after the base call, so this value replaces anything the base setup may
                ' have set for the database object type.
                .DatabaseObjectType = DatabaseObjectTypeEnum.Base

                '###########################
                Dim userdef_OrgRollupFlag As DecimalValuePropertyInfo = New DecimalValuePropertyInfo
                ' Decimal column for the STB rate, stored in USR_STB_RATE and exposed under the
                ' property name UserDefinedStbRate.
                With userdef_OrgRollupFlag
                    .Name = "UserDefinedStbRate"
                    .ColumnName = "USR_STB_RATE"
                    .Type = GetType(Decimal)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.StringKey
                    .Caption = "STB Rate"
                    .Description = "STB Rate"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    ' A key position of 0 is used for every scalar column in this method, so none
                    ' of them is given a key position.
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    ' The default of 0 sits inside the range set on the next two lines, so a new
                    ' record starts with a valid value.
                    .DefaultValue = 0
                    ' Both bounds allow ten digits before the point and two after; for example
                    ' 9999999999.99 is accepted, while 10000000000.00 is above MaxValue.
                    .MinValue = -9999999999.99D
                    .MaxValue = 9999999999.99D
                End With
                ' Adds the rate descriptor to the schema; the remaining columns are appended after
                ' it in source order.
                .Add(userdef_OrgRollupFlag)

                '###########################
                Dim userdef_Department As CodePropertyInfo = New CodePropertyInfo
                ' Code column stored in USR_DEPARTMENT; its AppCode value is drawn from the code
                ' set chosen by the two parameters below.
                With userdef_Department
                    .Name = "UserDefinedDepartment"
                    .ColumnName = "USR_DEPARTMENT"
                    .Type = GetType(AppCode)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                    .Caption = "Department"
                    .Description = "Department"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    ' Both parameters pass False as the third argument, which separates these
                    ' fixed values from the column reference used by the sub-department below.
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    ' The same Type value is reused by the sub-department property, so both
                    ' properties look up the same code type.
                    .Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_DEPT", False))

                End With
                .Add(userdef_Department)

                '###########################
                Dim userdef_Office As CodePropertyInfo = New CodePropertyInfo
                ' Set up like the department property, except for its own column, caption and the
                ' code Type value passed below.
                With userdef_Office
                    .Name = "UserDefinedOffice"
                    .ColumnName = "USR_OFFICE"
                    .Type = GetType(AppCode)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                    .Caption = "Office"
                    .Description = "Office"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    .Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_OFFICE", False))

                End With
                .Add(userdef_Office)

                '###########################
                Dim userdef_SubDept As CodePropertyInfo = New CodePropertyInfo
                ' Sub-department column stored in USR_SUB_DEPARTMENT; it relies on the department
                ' column added earlier in this method.
                With userdef_SubDept
                    .Name = "UserDefinedSubscriptionDepartment"
                    .ColumnName = "USR_SUB_DEPARTMENT"
                    ' Uses AppSubcode rather than AppCode, the only code property here that does
                    ' so.
                    .Type = GetType(AppSubcode)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                    .Caption = "SubDepartment"
                    .Description = "SubDepartment"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                    .Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_DEPT", False))
                    ' The only parameter in this method passing True; its value names the
                    ' USR_DEPARTMENT column rather than a literal code, tying the subcode lookup
                    ' to the department property above.
                    .Parameters.Add(New CodeParameter("Code", "USR_DEPARTMENT", True))
                End With
                .Add(userdef_SubDept)

                '###########################
                Dim userdef_QuicklinkSubFlag As BooleanValuePropertyInfo = New BooleanValuePropertyInfo
                ' Boolean column stored in USR_QUICKLINK_SUB_FLAG; its default of False means a
                ' new record starts with the flag cleared.
                With userdef_QuicklinkSubFlag
                    .Name = "UserDefinedQuicklinkSubscriptionFlag"
                    .ColumnName = "USR_QUICKLINK_SUB_FLAG"
                    .Type = GetType(System.Boolean)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.StringKey
                    .Caption = "Quicklink Sub Flag"
                    .Description = "Quicklink Sub Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(userdef_QuicklinkSubFlag)

                '###########################
                Dim userdef_MymemberSubFlag As BooleanValuePropertyInfo = New BooleanValuePropertyInfo
                ' Boolean column stored in USR_MYMEMBER_SUB_FLAG, set up the same way as the
                ' Quicklink flag with a default of False.
                With userdef_MymemberSubFlag
                    .Name = "UserDefinedMymemberSubscriptionFlag"
                    .ColumnName = "USR_MYMEMBER_SUB_FLAG"
                    .Type = GetType(System.Boolean)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.StringKey
                    .Caption = "Mymember Sub Flag"
                    .Description = "Mymember Sub Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    .DefaultValue = False
                End With
                .Add(userdef_MymemberSubFlag)

                '###########################
                Dim userdef_PictureUrl As StringValuePropertyInfo = New StringValuePropertyInfo
                ' String column stored in USR_PICTURE_URL; it has no default value, unlike the
                ' decimal and Boolean columns above.
                With userdef_PictureUrl
                    .Name = "UserDefinedPictureUrl"
                    .ColumnName = "USR_PICTURE_URL"
                    .Type = GetType(System.String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.StringKey
                    .Caption = "Picture Url"
                    .Description = "Picture Url"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Internal
                    ' Limits the value to 8000 characters; with Unicode set to False the column is
                    ' treated as non-Unicode text.
                    .MaxLength = 8000
                End With
                .Add(userdef_PictureUrl)

                '###########################
                Dim userdef_PelvinexPlans As ListPropertyInfo = New ListPropertyInfo
                ' First of ten list properties; unlike the scalar columns they set no ColumnName
                ' and describe a relationship to another collection instead of a stored value.
                With userdef_PelvinexPlans
                    .Name = "UserDefinedPelvinexPlans"
                    .Type = GetType(IUserDefinedPelvinexPlans)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexPlans)
                    ' MinOccurs and MaxOccurs are both 0 here and in every other list added by
                    ' this method.
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Pairs this record's UserId with StaffSpecialist on the target collection;
                    ' the Query flag is passed on every pair in this method, and the first field
                    ' is always UserId.
                    .Relationship.Add(New RelationshipPair("UserId", "StaffSpecialist", True, ValuePropogationFlags.Query))
                    ' Every list in this method uses the Primary relationship type.
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_PelvinexPlans)

                '###########################
                Dim userdef_PelvinexSpecProjs As ListPropertyInfo = New ListPropertyInfo
                With userdef_PelvinexSpecProjs
                    .Name = "UserDefinedPelvinexSpecProjs"
                    .Type = GetType(IUserDefinedPelvinexSpecProjs)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexSpecProjs)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Same pattern as the previous list, but UserId is matched to the target's
                    ' Staff field.
                    .Relationship.Add(New RelationshipPair("UserId", "Staff", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_PelvinexSpecProjs)

                '###########################
                Dim userdef_MelsalinProjs As ListPropertyInfo = New ListPropertyInfo
                With userdef_MelsalinProjs
                    .Name = "UserDefinedMelsalinProjects"
                    .Type = GetType(IUserDefinedMelsalinProjects)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjects)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Joins UserId to ProjectOwner, so this list is selected by project ownership
                    ' rather than by a staff field.
                    .Relationship.Add(New RelationshipPair("UserId", "ProjectOwner", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_MelsalinProjs)

                '###########################
                Dim userdef_TimeSlips As ListPropertyInfo = New ListPropertyInfo
                With userdef_TimeSlips
                    .Name = "UserDefinedMelsalinProjectTimeSlips"
                    .Type = GetType(IUserDefinedMelsalinProjectTimeSlips)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectTimeSlips)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Joins UserId to the target's StaffUserId field.
                    .Relationship.Add(New RelationshipPair("UserId", "StaffUserId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_TimeSlips)

                '###########################
                Dim userdef_StaffDirectCodes As ListPropertyInfo = New ListPropertyInfo
                With userdef_StaffDirectCodes
                    .Name = "UserDefinedMelsalinStaffDirectCodes"
                    .Type = GetType(IUserDefinedMelsalinStaffDirectCodes)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinStaffDirectCodes)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Here both sides of the pair are UserId, as in the project roles list and
                    ' both staff roles lists further down.
                    .Relationship.Add(New RelationshipPair("UserId", "UserId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_StaffDirectCodes)

                '###########################
                Dim userdef_StaffProjRoles As ListPropertyInfo = New ListPropertyInfo
                With userdef_StaffProjRoles
                    .Name = "UserDefinedMelsalinStaffProjectRoles"
                    .Type = GetType(IUserDefinedMelsalinStaffProjectRoles)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinStaffProjectRoles)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' UserId on both sides, the same join as the direct codes list above.
                    .Relationship.Add(New RelationshipPair("UserId", "UserId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_StaffProjRoles)

                '###########################
                Dim userdef_PelvinexStaffauditinfos As ListPropertyInfo = New ListPropertyInfo
                With userdef_PelvinexStaffauditinfos
                    ' The property name adds the word View, which the interface name also carries.
                    .Name = "UserDefinedObnoraViewPelvinexStaffauditinfos"
                    .Type = GetType(IUserDefinedObnoraViewPelvinexStaffauditinfos)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexStaffauditinfos)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Joins UserId to AuditStaffId on the audit info collection.
                    .Relationship.Add(New RelationshipPair("UserId", "AuditStaffId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_PelvinexStaffauditinfos)

                '###########################
                Dim userdef_PelvinexStaffplaninfos As ListPropertyInfo = New ListPropertyInfo
                With userdef_PelvinexStaffplaninfos
                    .Name = "UserDefinedObnoraViewPelvinexStaffplaninfos"
                    .Type = GetType(IUserDefinedObnoraViewPelvinexStaffplaninfos)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexStaffplaninfos)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Joins UserId to the target's StaffId field.
                    .Relationship.Add(New RelationshipPair("UserId", "StaffId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_PelvinexStaffplaninfos)

                '###########################
                Dim userdef_rolessearchList As ListPropertyInfo = New ListPropertyInfo
                With userdef_rolessearchList
                    ' Lookups by property go through this Name string, which orders its words
                    ' differently from the interface name set on the next line.
                    .Name = "UserDefinedMelsalinViewStaffRolesSearchList"
                    .Type = GetType(IUserDefinedMelsalinStaffRolesSearchViewList)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinStaffRolesSearchViewList)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Joined on UserId to UserId, like the staff roles list that follows.
                    .Relationship.Add(New RelationshipPair("UserId", "UserId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                .Add(userdef_rolessearchList)

                '###########################
                Dim userdef_staffrolesList As ListPropertyInfo = New ListPropertyInfo
                With userdef_staffrolesList
                    ' Last list added; it shares the UserId to UserId join with the search list
                    ' above but targets its own interface.
                    .Name = "UserDefinedMelsalinViewStaffRolesList"
                    .Type = GetType(IUserDefinedMelsalinViewStaffRolesList)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinViewStaffRolesList)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    .Relationship.Add(New RelationshipPair("UserId", "UserId", True, ValuePropogationFlags.Query))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Primary
                    .AccessModifier = AccessModifiers.Internal

                End With
                ' Final descriptor added; the schema now holds the base properties followed by all
                ' seven columns and ten lists in the order they were added here.
                .Add(userdef_staffrolesList)


            End With
        End Sub

#End Region ' MyBase Schema


    End Class

End Namespace

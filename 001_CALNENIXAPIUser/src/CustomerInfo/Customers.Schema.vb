Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.User.UserDefinedInfo

Namespace CustomerInfo
    Partial Public Class Customers
        Inherits CALNENIX.API.Base.CustomerInfo.Customers

#Region "Schema Definition"

        ''' <summary>
        ''' MyBase.InitializeSchema runs first, so the base customer properties are already in
        ''' Schema before these user-defined ones are added. Anything assigned below, such as
        ''' DatabaseObjectType, replaces what the base call set rather than being replaced by it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' The base call has to stay first. The relationship pairs near the end name
            ' MasterCustomerId and SubCustomerId on the customer side, and this method never adds
            ' properties by those names. The base call is the only other step here that fills
            ' Schema, so every user-defined property below is added on top of what it put there.
            MyBase.InitializeSchema()

            ' Every value property added below has IsRequired False and KeyPosition 0, so a
            ' customer can be saved with any of them empty.
            With Me.Schema
                ' Assigned after the base call, so this value holds whatever the base schema set
                ' for the object type.
                .DatabaseObjectType = DatabaseObjectTypeEnum.Collection
                ' Date properties carry no DefaultValue and no range, unlike the numeric
                ' properties. Nothing in this schema supplies a date when none is loaded.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedLastCensusUpdateDate", .ColumnName = "USR_LAST_CENSUS_UPDATE_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Last Census Update Date", .Description = "Last Census Update Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' Int32 counts are capped at nine digits either way, -999,999,999 to 999,999,999.
                ' That is well inside Int32's range of about ±2,147,483,647. Negative values pass
                ' this range. No DefaultValue is given, unlike the Int64 counts and decimals
                ' below.
                .Add(New IntegerValuePropertyInfo With {.Name = "UserDefinedLeaseEmpCount", .ColumnName = "USR_LEASE_EMP_COUNT", .Type = GetType(System.Int32), .PropertyType = PropertyTypeEnum.Value, .Caption = "Leased Employees", .Description = "Leased Employees", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MinValue = -999999999, .MaxValue = 999999999})
                ' Total, leased, member and independent-contractor counts are four separate
                ' columns. Nothing here derives the total from the others, so leased 10 and member
                ' 5 can sit beside a total of 3. Each count is checked only against its own range
                ' of -999,999,999 to 999,999,999.
                .Add(New IntegerValuePropertyInfo With {.Name = "UserDefinedTotalEmpCount", .ColumnName = "USR_TOTAL_EMP_COUNT", .Type = GetType(System.Int32), .PropertyType = PropertyTypeEnum.Value, .Caption = "Total Emp Count", .Description = "Total Emp Count", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MinValue = -999999999, .MaxValue = 999999999})
                ' Same Int32 type and nine-digit range as the other counts, and no DefaultValue. A
                ' value of -1 passes here, though it would fall outside the zero-based range of
                ' the Int64 counts further down.
                .Add(New IntegerValuePropertyInfo With {.Name = "UserDefinedMembEmpCount", .ColumnName = "USR_MEMB_EMP_COUNT", .Type = GetType(System.Int32), .PropertyType = PropertyTypeEnum.Value, .Caption = "Memb Emp Count", .Description = "Memb Emp Count", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MinValue = -999999999, .MaxValue = 999999999})
                ' Boolean flags default to False. The one exception is
                ' UserDefinedAllowEmployeeSolicitationFlag.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAnyEmployeesReprByUnion", .ColumnName = "USR_ANY_EMPLOYEES_REPR_BY_UNION", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Unionized", .Description = "Unionized", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' A stored flag of its own. Nothing in this schema derives it from
                ' UserDefinedTotalEmpCount or the other counts, so the flag and the counts can
                ' disagree.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedHaveMoreThanFiftyEmp", .ColumnName = "USR_HAVE_MORE_THAN_FIFTY_EMP", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Have More Than Fifty Emp", .Description = "Have More Than Fifty Emp", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The property name and column name differ here (OriginalJoinDate and
                ' USR_ORIG_JOIN_DATE). ColumnName is the column mapped, so renaming the property
                ' does not rename the column.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedOriginalJoinDate", .ColumnName = "USR_ORIG_JOIN_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Original Join Date", .Description = "Original Join Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' Int64 with a range of 0 to 999,999,999,999, which is twelve digits. The top of
                ' the range is beyond Int32's maximum of 2,147,483,647, which is why this count is
                ' Int64. Negatives fall outside the range, unlike the Int32 counts, and
                ' DefaultValue 0 sits on the lower bound.
                .Add(New LongValuePropertyInfo With {.Name = "UserDefinedNumberOfObnoraCoveredEmployees", .ColumnName = "USR_NO_OF_OBNORA_COVERED_EMPLOYEES", .Type = GetType(System.Int64), .PropertyType = PropertyTypeEnum.Value, .Caption = "No Of Obnora Covered Employees", .Description = "No Of Obnora Covered Employees", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = 0, .MinValue = 0L, .MaxValue = 999999999999L})
                ' No order is enforced among the dates. Each DateValuePropertyInfo carries only
                ' its own name, column and type, so a cancel date earlier than
                ' UserDefinedOriginalJoinDate, or later than UserDefinedReinstateDate, still
                ' passes this schema.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedCancelDate", .ColumnName = "USR_CANCEL_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Cancel Date", .Description = "Cancel Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' Same Int64 type, 0 to 999,999,999,999 range and zero default as the
                ' covered-employee count above.
                .Add(New LongValuePropertyInfo With {.Name = "UserDefinedNumberOfEmployeesNationwide", .ColumnName = "USR_NO_OF_EMPLOYEES_NATIONWIDE", .Type = GetType(System.Int64), .PropertyType = PropertyTypeEnum.Value, .Caption = "No Of Employees Nationwide", .Description = "No Of Employees Nationwide", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = 0, .MinValue = 0L, .MaxValue = 999999999999L})
                ' The reinstate date is kept in its own column. Setting it does not clear
                ' UserDefinedCancelDate, and nothing here compares the two, so a customer can hold
                ' both dates at once, in either order.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedReinstateDate", .ColumnName = "USR_REINSTATE_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Reinstate Date", .Description = "Reinstate Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' The only Boolean here whose default is True, so a new customer starts with
                ' solicitation allowed until the flag is cleared. Every other flag in this method
                ' defaults to False.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAllowEmployeeSolicitationFlag", .ColumnName = "USR_ALLOW_EMPLOYEE_SOLICITATION_FLAG", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Allow Employee Solicitation", .Description = "Allow Employee Solicitation", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = True})
                ' Despite the Yn ending, this is a System.Boolean with a False default, not a code
                ' from the CUS YESNO list like UserDefinedCfi. Code that reads it compares True
                ' and False, not list codes.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedCharityYn", .ColumnName = "USR_CHARITY_YN", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Charity", .Description = "Charity", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Independent contractors use the same nine-digit Int32 range. 999,999,999 passes,
                ' but 1,000,000,000 falls outside even though it still fits in Int32. Because
                ' MinValue is -999,999,999, a negative count such as -5 also passes.
                .Add(New IntegerValuePropertyInfo With {.Name = "UserDefinedIndContCount", .ColumnName = "USR_IND_CONT_COUNT", .Type = GetType(System.Int32), .PropertyType = PropertyTypeEnum.Value, .Caption = "Independent Contractors", .Description = "Independent Contractors", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MinValue = -999999999, .MaxValue = 999999999})
                ' The government contract flag is a plain Boolean in USR_GOVT_CONTRACT_FLAG. No
                ' code list or date accompanies it in this schema.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedGovtContractFlag", .ColumnName = "USR_GOVT_CONTRACT_FLAG", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Government Contract", .Description = "Government Contract", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' A code property stores an AppCode drawn from the list named by the Subsystem and
                ' Type parameters together. The same Type under CUS and under USR names two
                ' different lists, so both strings must be kept exactly as written, including
                ' spaces and underscores.
                Dim academicMajorInfo As New CodePropertyInfo With {.Name = "UserDefinedAcademicMajor", .ColumnName = "USR_ACADEMIC_MAJOR", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Academic Major", .Description = "Academic Major", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' The third CodeParameter argument is False on every code parameter in this
                ' method.
                academicMajorInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                ' The Type string is matched together with the Subsystem added just before it.
                ' Every code property in this method adds exactly these two parameters, with
                ' Subsystem first and Type second.
                academicMajorInfo.Parameters.Add(New CodeParameter("Type", "ACADEMICMAJOR", False))
                ' The parameters are attached before the property is passed to Schema.Add, and
                ' every code block here keeps that order. A With object initializer can only
                ' assign properties, so the CodePropertyInfo is built in a local variable first
                ' and its Parameters collection is filled afterwards.
                .Add(academicMajorInfo)

                ' Major and minor are separate columns drawn from separate CUS lists,
                ' ACADEMICMAJOR and ACADEMICMINOR. Nothing here stops the same code being stored
                ' in both, or a minor being set without a major.
                Dim academicMinorInfo As New CodePropertyInfo With {.Name = "UserDefinedAcademicMinor", .ColumnName = "USR_ACADEMIC_MINOR", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Academic Minor", .Description = "Academic Minor", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                academicMinorInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                academicMinorInfo.Parameters.Add(New CodeParameter("Type", "ACADEMICMINOR", False))
                .Add(academicMinorInfo)

                ' Industry is drawn from the USR subsystem, unlike the academic fields and
                ' activity, which use CUS. Its choices therefore belong to a USR list. The caption
                ' is just "Industry", although the Name is UserDefinedAccountIndustry.
                Dim accountIndustryInfo As New CodePropertyInfo With {.Name = "UserDefinedAccountIndustry", .ColumnName = "USR_ACCOUNT_INDUSTRY", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Industry", .Description = "Industry", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                accountIndustryInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                accountIndustryInfo.Parameters.Add(New CodeParameter("Type", "ACCOUNT_INDUSTRY", False))
                .Add(accountIndustryInfo)

                ' The Name spells out OrganizationType, while both the column and the list Type
                ' shorten it to ORG_TYPE. Code that finds this property by Name needs the long
                ' form, and the column and list need the short one.
                Dim accountOrganizationTypeInfo As New CodePropertyInfo With {.Name = "UserDefinedAccountOrganizationType", .ColumnName = "USR_ACCOUNT_ORG_TYPE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Org Type", .Description = "Org Type", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                accountOrganizationTypeInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                accountOrganizationTypeInfo.Parameters.Add(New CodeParameter("Type", "ACCOUNT_ORG_TYPE", False))
                .Add(accountOrganizationTypeInfo)

                ' A single Activity code stored in USR_ACTIVITY. It is separate from the
                ' UserDefinedObnoraViewCustomerCusActivities list further down, which is a
                ' collection reached through a relationship and has no column of its own.
                Dim activityInfo As New CodePropertyInfo With {.Name = "UserDefinedActivity", .ColumnName = "USR_ACTIVITY", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Activity", .Description = "Activity", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                activityInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                activityInfo.Parameters.Add(New CodeParameter("Type", "ACTIVITY", False))
                .Add(activityInfo)

                ' Free-text columns that have no tighter limit take up to 8000 characters. The
                ' fields below with shorter MaxLength values are the exceptions.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedAddlWork", .ColumnName = "USR_ADDL_WORK", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Addl Work", .Description = "Addl Work", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' Each Airman flag (Commercial, None, Privagte, Rec, Sport, Student) is its own
                ' Boolean column with a False default. Several can be True at once, so Commercial
                ' and Sport both True is a valid combination here.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanCommercial", .ColumnName = "USR_AIRMAN_COMMERCIAL", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Commercial", .Description = "Commercial", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' UserDefinedAirmanNone is an independent flag. Nothing in this schema clears the
                ' other Airman flags when it is set, or clears it when one of them is set.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanNone", .ColumnName = "USR_AIRMAN_NONE", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "None", .Description = "None", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Privagte is spelled the same way in Name, ColumnName and Caption. A lookup by
                ' property name or by column has to use that spelling as written, or it names
                ' something this schema does not define.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanPrivagte", .ColumnName = "USR_AIRMAN_PRIVAGTE", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Airman Privagte", .Description = "Airman Privagte", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The caption is the long form "Recreational", while Name and ColumnName use Rec.
                ' Editing the caption leaves Name and ColumnName, and so the column mapping, as
                ' they are.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanRec", .ColumnName = "USR_AIRMAN_REC", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Recreational", .Description = "Recreational", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanSport", .ColumnName = "USR_AIRMAN_SPORT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Sport", .Description = "Sport", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAirmanStudent", .ColumnName = "USR_AIRMAN_STUDENT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Airman Student", .Description = "Airman Student", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Decimal range ±9,999,999,999,999.99: thirteen integer digits and two decimal
                ' places, fifteen digits in all. A value with a third decimal or a fourteenth
                ' integer digit falls outside. The default is 0.
                .Add(New DecimalValuePropertyInfo With {.Name = "UserDefinedAnnualRevenue", .ColumnName = "USR_ANNUAL_REVENUE", .Type = GetType(System.Decimal), .PropertyType = PropertyTypeEnum.Value, .Caption = "Annual Revenue", .Description = "Annual Revenue", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = 0, .MinValue = -9999999999999.99D, .MaxValue = 9999999999999.99D})
                ' ATP appears only as this Boolean, with a False default. No code list, count or
                ' date accompanies it in this schema.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedAtp", .ColumnName = "USR_ATP", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "ATP", .Description = "ATP", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The three Because flags are separate columns, and any combination of them can be
                ' True together.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedBecauseHelping", .ColumnName = "USR_BECAUSE_HELPING", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Because Helping", .Description = "Because Helping", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' None of the Because flags sets IsRequired, so a customer with all three False,
                ' and so no reason recorded, still passes.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedBecauseMarketing", .ColumnName = "USR_BECAUSE_MARKETING", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Because Marketing", .Description = "Because Marketing", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Reasons are held as Boolean columns, not as codes from a list. Adding another
                ' reason therefore means another BooleanValuePropertyInfo with its own column, not
                ' a new entry in a list.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedBecauseResearch", .ColumnName = "USR_BECAUSE_RESEARCH", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Because Research", .Description = "Because Research", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The birth place is free text of up to 8000 characters, not a code. Two spellings
                ' of the same place are stored as two different values.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedBirthPlace", .ColumnName = "USR_BIRTH_PLACE", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Birth Place", .Description = "Birth Place", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                ' Built like every code property here: Type is AppCode, PropertyType is Code, and
                ' IsValueType is True. Every list property further down sets IsValueType to False
                ' instead.
                Dim businessCategoryInfo As New CodePropertyInfo With {.Name = "UserDefinedBusinessCategory", .ColumnName = "USR_BUSINESS_CATEGORY", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Business Category", .Description = "Business Category", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                businessCategoryInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                ' CUS PRIMARYBUSINESS also backs UserDefinedPrimaryBusiness. BusinessCategory and
                ' PrimaryBusiness offer the same choices but are stored in separate columns, and
                ' nothing here keeps them equal.
                businessCategoryInfo.Parameters.Add(New CodeParameter("Type", "PRIMARYBUSINESS", False))
                .Add(businessCategoryInfo)

                ' The CBA flag is held as True or False. UserDefinedCfi just below stores a CUS
                ' YESNO code instead, so the two fields are read and compared in different ways.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedCbaExists", .ColumnName = "USR_CBA_EXISTS", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Cba Exists", .Description = "Cba Exists", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' The CUS YESNO list is shared by Cfi, HasMasters, IsStudent, Staff and Steward. A
                ' change to that list's codes changes the choices for all five. These fields hold
                ' codes from the list, not Boolean values.
                Dim cfiInfo As New CodePropertyInfo With {.Name = "UserDefinedCfi", .ColumnName = "USR_CFI", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Are you CFI Certified?", .Description = "Are you CFI Certified?", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' Changing CUS to USR here alone would move only this field to a different list.
                ' The other four YESNO fields would stay on the CUS one.
                cfiInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                cfiInfo.Parameters.Add(New CodeParameter("Type", "YESNO", False))
                .Add(cfiInfo)

                ' The comp membership code comes from its own USR COMP_MEMBERSHIP list, separate
                ' from the MEMBERSHIP list.
                Dim compMembershipInfo As New CodePropertyInfo With {.Name = "UserDefinedCompMembership", .ColumnName = "USR_COMP_MEMBERSHIP", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Comp Membership", .Description = "Comp Membership", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' COMP_MEMBERSHIP and MEMBERSHIP both sit under USR, so only the Type string tells
                ' the two lists apart.
                compMembershipInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                compMembershipInfo.Parameters.Add(New CodeParameter("Type", "COMP_MEMBERSHIP", False))
                .Add(compMembershipInfo)

                ' A CPR certification flag with a False default. True with no UserDefinedCprExpr
                ' date, or with an expiry date in the past, still passes this schema, because no
                ' check compares the two.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedCprCertified", .ColumnName = "USR_CPR_CERTIFIED", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Cpr Certified", .Description = "Cpr Certified", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The CPR expiry date is not tied to UserDefinedCprCertified. Either can be set
                ' without the other.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedCprExpr", .ColumnName = "USR_CPR_EXPR", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "CPR Expiration", .Description = "CPR Expiration", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' Dba (USR_DBA) and RaaDba (USR_RAA_DBA, captioned "DBA") are two distinct columns
                ' whose captions differ only in case. Neither is copied into the other here.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedDba", .ColumnName = "USR_DBA", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Dba", .Description = "Dba", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                ' The deceased status is a code from a USR list. Its date is the separate
                ' DateValuePropertyInfo added after it, and neither property refers to the other.
                Dim deceasedStatusInfo As New CodePropertyInfo With {.Name = "UserDefinedDeceasedStatus", .ColumnName = "USR_DECEASED_STATUS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Deceased Status", .Description = "Deceased Status", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                deceasedStatusInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' The Type here contains a space ("DECEASED STATUS"), unlike the underscore form
                ' most lists use. LEAD SOURCE, PILOT TYPE and OPP STATUS below are written the
                ' same way. The string is used as written, so swapping the space for an underscore
                ' names a different list.
                deceasedStatusInfo.Parameters.Add(New CodeParameter("Type", "DECEASED STATUS", False))
                .Add(deceasedStatusInfo)

                ' Kept apart from the UserDefinedDeceasedStatus code. Nothing here requires a date
                ' when a status is set, or a status when a date is set.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedDeceasedStatusDate", .ColumnName = "USR_DECEASED_STATUS_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Deceased Status Date", .Description = "Deceased Status Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' The degree earned date is a plain date, not tied to UserDefinedHasMasters or to
                ' the academic major and minor codes. A date can be stored with no degree code
                ' recorded, and the reverse.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedDegreeEarnedDate", .ColumnName = "USR_DEGREE_EARNED_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Degree Earned Date", .Description = "Degree Earned Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' Capped at 255 characters, unlike the 8000 allowed for the other free-text
                ' fields.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedDescription", .ColumnName = "USR_DESCRIPTION", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Description", .Description = "Description", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 255})
                ' The Int in the Name does not make this field numeric. The type is System.Boolean
                ' with a False default, and the same holds for UserDefinedHistoryofgeoInt further
                ' down.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedEducationInt", .ColumnName = "USR_EDUCATION_INT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Education Int", .Description = "Education Int", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' The Name says EmpClass while the list Type says EMPL_CLASS, so neither string
                ' can be built from the other. Each has to be edited separately if either changes.
                Dim empClassInfo As New CodePropertyInfo With {.Name = "UserDefinedEmpClass", .ColumnName = "USR_EMP_CLASS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Emp Class", .Description = "Emp Class", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                empClassInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' The USR EMPL_CLASS list also backs UserDefinedStickType, so edits to that list
                ' reach both fields.
                empClassInfo.Parameters.Add(New CodeParameter("Type", "EMPL_CLASS", False))
                .Add(empClassInfo)

                ' The end product is free text of up to 8000 characters, with no code list behind
                ' it.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedEndProduct", .ColumnName = "USR_END_PRODUCT", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "End Product", .Description = "End Product", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' English is a single Boolean, separate from the UserDefinedPrefLanguage and
                ' UserDefinedPrimaryLanguage codes. English can be False while PrimaryLanguage
                ' holds any code from the LANGUAGES list.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedEnglish", .ColumnName = "USR_ENGLISH", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "English", .Description = "English", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Same decimal range and zero default as UserDefinedAnnualRevenue.
                .Add(New DecimalValuePropertyInfo With {.Name = "UserDefinedEstPromo", .ColumnName = "USR_EST_PROMO", .Type = GetType(System.Decimal), .PropertyType = PropertyTypeEnum.Value, .Caption = "Est Promo", .Description = "Est Promo", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = 0, .MinValue = -9999999999999.99D, .MaxValue = 9999999999999.99D})
                ' The first license date stands alone. Nothing links it to the Airman flags or to
                ' the UserDefinedPilotType code.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedFirstLicenseDate", .ColumnName = "USR_FIRST_LICENSE_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "First License Date", .Description = "First License Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})
                ' The follow-up date has no default and no range, so a date in the past passes,
                ' and a new customer gets none from this schema.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedFollowupDate", .ColumnName = "USR_FOLLOWUP_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Followup Date", .Description = "Followup Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})

                ' Has masters is a YESNO code, not one of the Boolean flags used for most yes/no
                ' fields here. It takes whatever codes the CUS YESNO list holds.
                Dim hasMastersInfo As New CodePropertyInfo With {.Name = "UserDefinedHasMasters", .ColumnName = "USR_HAS_MASTERS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Has Masters", .Description = "Has Masters", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                hasMastersInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                hasMastersInfo.Parameters.Add(New CodeParameter("Type", "YESNO", False))
                .Add(hasMastersInfo)

                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedHistoryofgeoInt", .ColumnName = "USR_HISTORYOFGEO_INT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Historyofgeo Int", .Description = "Historyofgeo Int", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' IsStudent is a YESNO code, not a Boolean, so it can hold any code in that list.
                ' UserDefinedAirmanStudent above is a separate Boolean column.
                Dim isStudentInfo As New CodePropertyInfo With {.Name = "UserDefinedIsStudent", .ColumnName = "USR_IS_STUDENT", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Is Student", .Description = "Is Student", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                isStudentInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                isStudentInfo.Parameters.Add(New CodeParameter("Type", "YESNO", False))
                .Add(isStudentInfo)

                ' The lead description (free text, up to 8000) and UserDefinedLeadSource (a code
                ' from the USR LEAD SOURCE list) are separate columns. Nothing checks the
                ' description against the source.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedLeadDescription", .ColumnName = "USR_LEAD_DESCRIPTION", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Lead Description", .Description = "Lead Description", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                Dim leadSourceInfo As New CodePropertyInfo With {.Name = "UserDefinedLeadSource", .ColumnName = "USR_LEAD_SOURCE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Lead Source", .Description = "Lead Source", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                leadSourceInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                leadSourceInfo.Parameters.Add(New CodeParameter("Type", "LEAD SOURCE", False))
                .Add(leadSourceInfo)

                ' Markets stores a single AppCode, so a customer carries one market code here.
                ' UserDefinedOtherMarkets is a separate 8000-character text column, and nothing
                ' here checks it against this code.
                Dim marketsInfo As New CodePropertyInfo With {.Name = "UserDefinedMarkets", .ColumnName = "USR_MARKETS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Markets", .Description = "Markets", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                marketsInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                marketsInfo.Parameters.Add(New CodeParameter("Type", "MARKETS", False))
                .Add(marketsInfo)

                ' UserDefinedMemStatus (USR MEM_STATUS) and UserDefinedMembership below (USR
                ' MEMBERSHIP) are separate lists and columns. Nothing here keeps them consistent
                ' with each other.
                Dim memStatusInfo As New CodePropertyInfo With {.Name = "UserDefinedMemStatus", .ColumnName = "USR_MEM_STATUS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Mem Status", .Description = "Mem Status", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                memStatusInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' MEM_STATUS uses an underscore, so unlike OPP STATUS or LEAD SOURCE this Type has
                ' no space.
                memStatusInfo.Parameters.Add(New CodeParameter("Type", "MEM_STATUS", False))
                .Add(memStatusInfo)

                Dim membershipInfo As New CodePropertyInfo With {.Name = "UserDefinedMembership", .ColumnName = "USR_MEMBERSHIP", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Membership", .Description = "Membership", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                membershipInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                membershipInfo.Parameters.Add(New CodeParameter("Type", "MEMBERSHIP", False))
                .Add(membershipInfo)

                ' MsbaRegion and UserDefinedRegion both carry the caption "Region", but they use
                ' different lists (MSBA_REGION and REGION) and different columns. The caption
                ' alone does not tell them apart.
                Dim msbaRegionInfo As New CodePropertyInfo With {.Name = "UserDefinedMsbaRegion", .ColumnName = "USR_MSBA_REGION", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Region", .Description = "Region", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' Both region lists sit under USR, so only the Type string tells MSBA_REGION from
                ' REGION.
                msbaRegionInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                msbaRegionInfo.Parameters.Add(New CodeParameter("Type", "MSBA_REGION", False))
                .Add(msbaRegionInfo)

                ' My comments is free text of up to 8000 characters. It is not tied to
                ' UserDefinedDescription, which is capped at 255.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedMyComments", .ColumnName = "USR_MY_COMMENTS", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "My Comments", .Description = "My Comments", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                ' NAICS choices come from the USR NAICS list, not from free text. Only the Type
                ' string names that list, so renaming it here points the field at another list.
                Dim naicsInfo As New CodePropertyInfo With {.Name = "UserDefinedNaics", .ColumnName = "USR_NAICS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Naics", .Description = "Naics", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                naicsInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                naicsInfo.Parameters.Add(New CodeParameter("Type", "NAICS", False))
                .Add(naicsInfo)

                ' Each News flag is its own column with a False default. Nothing here links one
                ' flag to another.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsBoard", .ColumnName = "USR_NEWS_BOARD", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Board", .Description = "News Board", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsCommittee", .ColumnName = "USR_NEWS_COMMITTEE", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Committee", .Description = "News Committee", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsDevelopment", .ColumnName = "USR_NEWS_DEVELOPMENT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Development", .Description = "News Development", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' NewsMembership is a Boolean. This schema does not relate it to the
                ' UserDefinedMembership code or to the UserDefinedWebMembership text.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsMembership", .ColumnName = "USR_NEWS_MEMBERSHIP", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Membership", .Description = "News Membership", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsSeminar", .ColumnName = "USR_NEWS_SEMINAR", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Seminar", .Description = "News Seminar", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNewsVolunteer", .ColumnName = "USR_NEWS_VOLUNTEER", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "News Volunteer", .Description = "News Volunteer", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Other markets is free text beside the coded UserDefinedMarkets. Nothing copies
                ' one into the other or checks that they agree.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedOtherMarkets", .ColumnName = "USR_OTHER_MARKETS", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Other Markets", .Description = "Other Markets", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                ' Pilot type is a single code, separate from the Airman Boolean flags above.
                ' Nothing keeps the code and the flags consistent, so a pilot type can be stored
                ' with every Airman flag False.
                Dim pilotTypeInfo As New CodePropertyInfo With {.Name = "UserDefinedPilotType", .ColumnName = "USR_PILOT_TYPE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Pilot Type", .Description = "Pilot Type", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                pilotTypeInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                pilotTypeInfo.Parameters.Add(New CodeParameter("Type", "PILOT TYPE", False))
                .Add(pilotTypeInfo)

                Dim prefLanguageInfo As New CodePropertyInfo With {.Name = "UserDefinedPrefLanguage", .ColumnName = "USR_PREF_LANGUAGE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Pref Language", .Description = "Pref Language", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                prefLanguageInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' The USR LANGUAGES list is shared with UserDefinedPrimaryLanguage. PrefLanguage
                ' and PrimaryLanguage are separate columns over the same choices.
                prefLanguageInfo.Parameters.Add(New CodeParameter("Type", "LANGUAGES", False))
                .Add(prefLanguageInfo)

                ' Same list as BusinessCategory above, in its own column USR_PRIMARY_BUSINESS.
                Dim primaryBusinessInfo As New CodePropertyInfo With {.Name = "UserDefinedPrimaryBusiness", .ColumnName = "USR_PRIMARY_BUSINESS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Primary Business", .Description = "Primary Business", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' Subsystem is CUS here, the same as for UserDefinedBusinessCategory. Changing
                ' either field's subsystem alone would put the two fields on different lists.
                primaryBusinessInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                primaryBusinessInfo.Parameters.Add(New CodeParameter("Type", "PRIMARYBUSINESS", False))
                .Add(primaryBusinessInfo)

                ' Primary language uses the same USR and LANGUAGES pair as
                ' UserDefinedPrefLanguage, so both fields offer the same codes. One may hold a
                ' code the other does not.
                Dim primaryLanguageInfo As New CodePropertyInfo With {.Name = "UserDefinedPrimaryLanguage", .ColumnName = "USR_PRIMARY_LANGUAGE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Primary Language", .Description = "Primary Language", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                primaryLanguageInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                primaryLanguageInfo.Parameters.Add(New CodeParameter("Type", "LANGUAGES", False))
                .Add(primaryLanguageInfo)

                ' Primary Sci Int is a code from a USR list, not a Boolean like the ...Int flags
                ' above, even though the Name ends the same way.
                Dim primarySciIntInfo As New CodePropertyInfo With {.Name = "UserDefinedPrimarySciInt", .ColumnName = "USR_PRIMARY_SCI_INT", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Primary Sci Int", .Description = "Primary Sci Int", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                primarySciIntInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' The list Type is SCIENTFIC_INT exactly as spelled here. The lookup uses the
                ' string as written.
                primarySciIntInfo.Parameters.Add(New CodeParameter("Type", "SCIENTFIC_INT", False))
                .Add(primarySciIntInfo)

                ' This is the second DBA column, separate from UserDefinedDba.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRaaDba", .ColumnName = "USR_RAA_DBA", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "DBA", .Description = "DBA", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' The RAA representative is one free-text field of up to 8000 characters. The
                ' email, phone and title below are separate columns, not parts taken from this
                ' text.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRaaRep", .ColumnName = "USR_RAA_REP", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "RAA Representative", .Description = "RAA Representative", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' Ranking is a string with MaxLength 8000, so no MinValue or MaxValue applies. Any
                ' text fits, numeric or not.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRanking", .ColumnName = "USR_RANKING", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Ranking", .Description = "Ranking", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' ReceiveMag is a Boolean with a False default, so a new customer starts with it
                ' off until it is set.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedReceiveMag", .ColumnName = "USR_RECEIVE_MAG", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Receive Mag", .Description = "Receive Mag", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' Second property captioned "Region". It draws on the USR REGION list, not
                ' MSBA_REGION.
                Dim regionInfo As New CodePropertyInfo With {.Name = "UserDefinedRegion", .ColumnName = "USR_REGION", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Region", .Description = "Region", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                regionInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                regionInfo.Parameters.Add(New CodeParameter("Type", "REGION", False))
                .Add(regionInfo)

                ' Representative contact fields have narrow limits: email 100 characters and phone
                ' 25. Longer input falls outside MaxLength.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRepEmail", .ColumnName = "USR_REP_EMAIL", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Representative Email", .Description = "Representative Email", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 100})
                ' The phone is stored as text capped at 25 characters, and spaces, brackets and
                ' dashes count toward that cap. A 10-digit number written with separators and an
                ' extension can pass 25 and fall outside MaxLength.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRepPhone", .ColumnName = "USR_REP_PHONE", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Representative Phone", .Description = "Representative Phone", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 25})
                ' The title takes up to 8000 characters, while email and phone are capped at 100
                ' and 25. The caption is spelled "Reprentative Title" as written in both Caption
                ' and Description.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedRepTitle", .ColumnName = "USR_REP_TITLE", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Reprentative Title", .Description = "Reprentative Title", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' Sales rep id is limited to 20 characters and the name to 80.
                ' UserDefinedPelvinexDefaultSpecialist below uses the same 20-character width as the
                ' id.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedSalesRepId", .ColumnName = "USR_SALES_REP_ID", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Sales Rep Id", .Description = "Sales Rep Id", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 20})
                ' The name is capped at 80 and the id at 20. They are separate columns, and
                ' nothing checks that the name belongs to the id.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedSalesRepName", .ColumnName = "USR_SALES_REP_NAME", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Sales Rep Name", .Description = "Sales Rep Name", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 80})

                ' Staff holds a CUS YESNO code, so deciding whether a customer is staff means
                ' comparing against that list's codes, not testing a Boolean.
                Dim staffInfo As New CodePropertyInfo With {.Name = "UserDefinedStaff", .ColumnName = "USR_STAFF", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Staff", .Description = "Staff", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                staffInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                staffInfo.Parameters.Add(New CodeParameter("Type", "YESNO", False))
                .Add(staffInfo)

                ' Status draws on USR OPP STATUS. The Subsystem is USR, as for most codes, but the
                ' Type contains a space.
                Dim statusInfo As New CodePropertyInfo With {.Name = "UserDefinedStatus", .ColumnName = "USR_STATUS", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Status", .Description = "Status", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                statusInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' The status code comes from the OPP STATUS list. UserDefinedStatusDate below is a
                ' separate column that nothing here sets from this code.
                statusInfo.Parameters.Add(New CodeParameter("Type", "OPP STATUS", False))
                .Add(statusInfo)

                ' The status date stands apart from the status code. Changing UserDefinedStatus
                ' leaves this date as it was.
                .Add(New DateValuePropertyInfo With {.Name = "UserDefinedStatusDate", .ColumnName = "USR_STATUS_DATE", .Type = GetType(System.DateTime), .PropertyType = PropertyTypeEnum.Value, .Caption = "Status Date", .Description = "Status Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet})

                ' Steward is the fifth field on the CUS YESNO list, built the same way as
                ' UserDefinedStaff above.
                Dim stewardInfo As New CodePropertyInfo With {.Name = "UserDefinedSteward", .ColumnName = "USR_STEWARD", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Steward", .Description = "Steward", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                stewardInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                stewardInfo.Parameters.Add(New CodeParameter("Type", "YESNO", False))
                .Add(stewardInfo)

                ' Stick height is stored as text up to 8000 characters, not as a number. No range
                ' applies, and any value fits as typed.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedStickHeight", .ColumnName = "USR_STICK_HEIGHT", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Stick Height", .Description = "Stick Height", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})

                ' Stick type is a code rather than free text, unlike UserDefinedStickHeight just
                ' above.
                Dim stickTypeInfo As New CodePropertyInfo With {.Name = "UserDefinedStickType", .ColumnName = "USR_STICK_TYPE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Stick Type", .Description = "Stick Type", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                stickTypeInfo.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                ' Uses EMPL_CLASS, the same list as UserDefinedEmpClass, not a list of its own.
                stickTypeInfo.Parameters.Add(New CodeParameter("Type", "EMPL_CLASS", False))
                .Add(stickTypeInfo)

                ' Student employment uses the CUS STUDENTEMPSTATUS list, not the USR EMPL_CLASS
                ' list used by UserDefinedEmpClass.
                Dim studentEmploymentInfo As New CodePropertyInfo With {.Name = "UserDefinedStudentEmployment", .ColumnName = "USR_STUDENT_EMPLOYMENT", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Student Employment", .Description = "Student Employment", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' Student employment sits under CUS with its own STUDENTEMPSTATUS Type. Nothing
                ' here ties it to UserDefinedIsStudent or UserDefinedWorking.
                studentEmploymentInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                studentEmploymentInfo.Parameters.Add(New CodeParameter("Type", "STUDENTEMPSTATUS", False))
                .Add(studentEmploymentInfo)

                ' Top account is a stored flag with a False default. Nothing in this schema sets
                ' it from revenue or counts.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedTopAccount", .ColumnName = "USR_TOP_ACCOUNT", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Top Account", .Description = "Top Account", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' Web membership is free text, separate from the coded UserDefinedMembership and
                ' UserDefinedCompMembership. Nothing keeps them consistent.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedWebMembership", .ColumnName = "USR_WEB_MEMBERSHIP", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Web Membership", .Description = "Web Membership", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' The property is named WebSubscriptionProducts but maps to USR_WEB_SUB_PRODUCTS.
                ' ColumnName, not Name, decides the column.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedWebSubscriptionProducts", .ColumnName = "USR_WEB_SUB_PRODUCTS", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Web Sub Products", .Description = "Web Sub Products", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' Working is a Boolean with a False default, independent of the employment and
                ' student codes.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedWorking", .ColumnName = "USR_WORKING", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Working", .Description = "Working", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})

                ' The year in school comes from CUS YEARINSCHOOL. Nothing ties it to
                ' UserDefinedIsStudent, so a year can be stored for a customer whose student code
                ' says otherwise.
                Dim yearInSchoolInfo As New CodePropertyInfo With {.Name = "UserDefinedYearInSchool", .ColumnName = "USR_YEAR_IN_SCHOOL", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Year In School", .Description = "Year In School", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                yearInSchoolInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                yearInSchoolInfo.Parameters.Add(New CodeParameter("Type", "YEARINSCHOOL", False))
                .Add(yearInSchoolInfo)

                ' UserDefinedGeographicCode (code list, USR_GEOGRAPHIC_CODE) and
                ' UserDefinedGeographicCd below (24-character string, USR_GEOGRAPHIC_CD) are
                ' separate columns. Nothing here keeps the two equal.
                Dim geographicCodeInfo As New CodePropertyInfo With {.Name = "UserDefinedGeographicCode", .ColumnName = "USR_GEOGRAPHIC_CODE", .Type = GetType(AppCode), .PropertyType = PropertyTypeEnum.Code, .Caption = "Geographic Code", .Description = "Geographic Code", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet}
                ' This code is under CUS with Type GEOGRAPHIC_CD, while the 24-character string
                ' below maps to the column USR_GEOGRAPHIC_CD. The shared suffix links neither
                ' field to the other.
                geographicCodeInfo.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                geographicCodeInfo.Parameters.Add(New CodeParameter("Type", "GEOGRAPHIC_CD", False))
                .Add(geographicCodeInfo)

                ' Int32 with the same nine-digit range as the counts and no default.
                .Add(New IntegerValuePropertyInfo With {.Name = "UserDefinedAS400Id", .ColumnName = "USR_AS400_ID", .Type = GetType(System.Int32), .PropertyType = PropertyTypeEnum.Value, .Caption = "As400 Id", .Description = "As400 Id", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MinValue = -999999999, .MaxValue = 999999999})
                ' A plain string capped at 24 characters, separate from the coded
                ' UserDefinedGeographicCode above.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedGeographicCd", .ColumnName = "USR_GEOGRAPHIC_CD", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Geographic Cd", .Description = "Geographic Cd", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 24})
                ' The default project override is a Boolean with a False default. Nothing in this
                ' schema reads it to change another property.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedDefaultProjectOverride", .ColumnName = "USR_DEFAULT_PROJECT_OVERRIDE", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Default Project Override", .Description = "Default Project Override", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' A single 24-character value, separate from the UserDefinedWebRegions list added
                ' further down. Writing one does not change the other.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedWebRegion", .ColumnName = "USR_WEB_REGION", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Web Region", .Description = "Web Region", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 24})
                ' The first year is held as text up to 8000 characters, not as a number or a date,
                ' so no range check applies to it.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedPelvinexFirstYear", .ColumnName = "USR_PELVINEX_FIRST_YEAR", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "PELVINEX First Year", .Description = "PELVINEX First Year", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 8000})
                ' The caption is "Do Not Send Statement", so True is the opt-out state, and the
                ' default False leaves it off. The property name and the column
                ' USR_NO_STATEMENT_FLAG are mapped as written.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNumberStatementFlag", .ColumnName = "USR_NO_STATEMENT_FLAG", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Do Not Send Statement", .Description = "Do Not Send Statement", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The caption is "Do Not Send PELVINEX Emails", so True is the opt-out state, and the
                ' default is False.
                .Add(New BooleanValuePropertyInfo With {.Name = "UserDefinedNumberPelvinexEmails", .ColumnName = "USR_NO_PELVINEX_EMAILS", .Type = GetType(System.Boolean), .PropertyType = PropertyTypeEnum.Value, .Caption = "Do Not Send PELVINEX Emails", .Description = "Do Not Send PELVINEX Emails", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .DefaultValue = False})
                ' The preassigned specialist is a 20-character string, not a code or a
                ' relationship, so it is not checked against any list.
                .Add(New StringValuePropertyInfo With {.Name = "UserDefinedPelvinexDefaultSpecialist", .ColumnName = "USR_PELVINEX_DEFAULT_SPECIALIST", .Type = GetType(System.String), .PropertyType = PropertyTypeEnum.Value, .Caption = "Preassigned Specialist", .Description = "Preassigned Specialist", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = AccessModifiers.PrivateSet, .MaxLength = 20})

                ' A list property has no ColumnName. Its rows come through the Relationship set up
                ' below. TargetCollectionInterface is the same type as .Type in every block, and
                ' the two have to be kept in step when either is renamed.
                Dim pelvinexCustomerActivationsInfo As New ListPropertyInfo With {.Name = "UserDefinedPelvinexCustomerActivations", .Type = GetType(IUserDefinedPelvinexCustomerActivations), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                ' The Relationship is configured in place on the ListPropertyInfo before that
                ' object is added to Schema. Every list block follows the same order: create,
                ' configure Relationship, set AccessModifier, then add.
                With pelvinexCustomerActivationsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedPelvinexCustomerActivations)
                    ' MinOccurs 0 lets a customer have no rows in this list. MaxOccurs is also 0
                    ' on every list in this method, so any change to one bound here breaks that
                    ' uniformity with the others.
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Each pair names the customer's property first and the child's property
                    ' second. The True argument and ValuePropogationFlags.Always are the same on
                    ' every pair in this method. With both master and sub ids paired, each child
                    ' row belongs to one master/sub customer combination rather than to the master
                    ' id alone.
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    ' The customer side is spelled SubCustomerId and the child side SubcustomerId.
                    ' Each string has to match its own property name as written, so aligning the
                    ' case of one to the other changes which property is named.
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    ' OneToMany: one customer owns many rows of the child collection through the
                    ' key pairs above.
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                ' Setting AccessModifier after the With block has the same effect as putting it in
                ' the object initializer, as the value properties above do.
                pelvinexCustomerActivationsInfo.AccessModifier = AccessModifiers.PrivateSet
                ' After this Add, Schema holds the activations list. Its rows are reached through
                ' the two key pairs above rather than through a column.
                .Add(pelvinexCustomerActivationsInfo)

                ' The plans list repeats the activations block: its own Name and interface, zero
                ' occurrence bounds, and the plain MasterCustomerId and SubcustomerId child keys.
                ' Editing one block does not change the other.
                Dim pelvinexPlansInfo As New ListPropertyInfo With {.Name = "UserDefinedPelvinexPlans", .Type = GetType(IUserDefinedPelvinexPlans), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With pelvinexPlansInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedPelvinexPlans)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                pelvinexPlansInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(pelvinexPlansInfo)

                ' Account team rows join on the child's plain MasterCustomerId and SubcustomerId,
                ' so each row carries the owning customer's ids under those names.
                Dim accountTeamsInfo As New ListPropertyInfo With {.Name = "UserDefinedAccountTeams", .Type = GetType(IUserDefinedAccountTeams), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With accountTeamsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedAccountTeams)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                accountTeamsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(accountTeamsInfo)

                ' Certification progress rows use the same plain child keys. The collection type
                ' is IUserDefinedCertificationCustomerProgresses, which matches the Name after its
                ' UserDefined prefix.
                Dim certificationCustomerProgressesInfo As New ListPropertyInfo With {.Name = "UserDefinedCertificationCustomerProgresses", .Type = GetType(IUserDefinedCertificationCustomerProgresses), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With certificationCustomerProgressesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedCertificationCustomerProgresses)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                certificationCustomerProgressesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(certificationCustomerProgressesInfo)

                ' The customer-side names in these pairs are the same as in every other list. Only
                ' the child-side names are Owner-prefixed.
                Dim customerDuesSplitsInfo As New ListPropertyInfo With {.Name = "UserDefinedCustomerDuesSplits", .Type = GetType(IUserDefinedCustomerDuesSplits), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With customerDuesSplitsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedCustomerDuesSplits)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Dues splits join the customer's key to the child's OwnerMasterCustomerId and
                    ' OwnerSubcustomerId, not to fields named like the customer's own. A block
                    ' copied from another list without changing these two names would join on
                    ' different child fields.
                    .Add(New RelationshipPair("MasterCustomerId", "OwnerMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "OwnerSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                customerDuesSplitsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(customerDuesSplitsInfo)

                ' Customer update rows join on the plain child key names, unlike the dues splits
                ' block just above, which uses the Owner-prefixed ones.
                Dim customerUpdatesInfo As New ListPropertyInfo With {.Name = "UserDefinedCustomerUpdates", .Type = GetType(IUserDefinedCustomerUpdates), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With customerUpdatesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedCustomerUpdates)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                customerUpdatesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(customerUpdatesInfo)

                ' Local poster rows join on the plain child keys. A customer with no rows in this
                ' list is allowed, since MinOccurs is 0.
                Dim localPostersInfo As New ListPropertyInfo With {.Name = "UserDefinedLocalPosters", .Type = GetType(IUserDefinedLocalPosters), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With localPostersInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedLocalPosters)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                localPostersInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(localPostersInfo)

                ' Changees is spelled the same way in the Name and in the interface type. A lookup
                ' by Name must use that spelling as written.
                Dim memberChangeesInfo As New ListPropertyInfo With {.Name = "UserDefinedMemberChangees", .Type = GetType(IUserDefinedMemberChangees), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With memberChangeesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedMemberChangees)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                memberChangeesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(memberChangeesInfo)

                ' Matteres and the Mm prefix appear the same way in Name and interface, so both
                ' must be renamed together if either is.
                Dim mmMemberMatteresInfo As New ListPropertyInfo With {.Name = "UserDefinedMmMemberMatteres", .Type = GetType(IUserDefinedMmMemberMatteres), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With mmMemberMatteresInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedMmMemberMatteres)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                mmMemberMatteresInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(mmMemberMatteresInfo)

                ' This list is a separate property from UserDefinedOpportunityViewList at the end
                ' of the method. Both key on the same customer ids, but each has its own interface
                ' type.
                Dim opportunitiesInfo As New ListPropertyInfo With {.Name = "UserDefinedOpportunities", .Type = GetType(IUserDefinedOpportunities), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With opportunitiesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedOpportunities)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                opportunitiesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(opportunitiesInfo)

                ' Purchase order number rows join on the plain child keys, like most lists here.
                Dim purchaseOrderNumbersInfo As New ListPropertyInfo With {.Name = "UserDefinedPurchaseOrderNumbers", .Type = GetType(IUserDefinedPurchaseOrderNumbers), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With purchaseOrderNumbersInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedPurchaseOrderNumbers)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                purchaseOrderNumbersInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(purchaseOrderNumbersInfo)

                ' ShptSiteCreations is used as written in both the Name and the interface type.
                Dim shptSiteCreationsInfo As New ListPropertyInfo With {.Name = "UserDefinedShptSiteCreations", .Type = GetType(IUserDefinedShptSiteCreations), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With shptSiteCreationsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedShptSiteCreations)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                shptSiteCreationsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(shptSiteCreationsInfo)

                ' The survey lists from contracts through quest links all join on the plain child
                ' keys. Nothing here relates one survey list to another.
                Dim surveyContractsInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyContracts", .Type = GetType(IUserDefinedSurveyContracts), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyContractsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyContracts)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyContractsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyContractsInfo)

                ' Demographices is spelled the same way in Name and interface, and lookups by Name
                ' must use it as written.
                Dim surveyDemographicesInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyDemographices", .Type = GetType(IUserDefinedSurveyDemographices), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyDemographicesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyDemographices)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyDemographicesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyDemographicesInfo)

                Dim surveyInvitationsInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyInvitations", .Type = GetType(IUserDefinedSurveyInvitations), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyInvitationsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyInvitations)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyInvitationsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyInvitationsInfo)

                Dim surveyNotesInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyNotes", .Type = GetType(IUserDefinedSurveyNotes), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyNotesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyNotes)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyNotesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyNotesInfo)

                Dim surveyParticipationsInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyParticipations", .Type = GetType(IUserDefinedSurveyParticipations), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyParticipationsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyParticipations)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyParticipationsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyParticipationsInfo)

                Dim surveyQuestLinksInfo As New ListPropertyInfo With {.Name = "UserDefinedSurveyQuestLinks", .Type = GetType(IUserDefinedSurveyQuestLinks), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With surveyQuestLinksInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSurveyQuestLinks)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                surveyQuestLinksInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(surveyQuestLinksInfo)

                ' SvcPesmgmtProcesseds is used as written in both Name and type. Its rows join on
                ' the plain child keys.
                Dim svcPesmgmtProcessedsInfo As New ListPropertyInfo With {.Name = "UserDefinedSvcPesmgmtProcesseds", .Type = GetType(IUserDefinedSvcPesmgmtProcesseds), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With svcPesmgmtProcessedsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedSvcPesmgmtProcesseds)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                svcPesmgmtProcessedsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(svcPesmgmtProcessedsInfo)

                ' The customer side is unchanged here. Only the child's field names carry the
                ' Member prefix.
                Dim melsalinProjectTimeSlipsInfo As New ListPropertyInfo With {.Name = "UserDefinedMelsalinProjectTimeSlips", .Type = GetType(IUserDefinedMelsalinProjectTimeSlips), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With melsalinProjectTimeSlipsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectTimeSlips)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Time slips join on the child's MemberMasterCustomerId and
                    ' MemberSubcustomerId, so each pair's second argument differs from the usual
                    ' MasterCustomerId/SubcustomerId.
                    .Add(New RelationshipPair("MasterCustomerId", "MemberMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "MemberSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                melsalinProjectTimeSlipsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(melsalinProjectTimeSlipsInfo)

                ' Password chronicle rows join on the plain child keys, like the other non-view
                ' lists apart from dues splits and time slips.
                Dim webPasswordChroniclesInfo As New ListPropertyInfo With {.Name = "UserDefinedWebPasswordChronicles", .Type = GetType(IUserDefinedWebPasswordChronicles), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With webPasswordChroniclesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedWebPasswordChronicles)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                webPasswordChroniclesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(webPasswordChroniclesInfo)

                ' This list and the single UserDefinedWebRegion string differ by only the trailing
                ' s in Name, but one is a collection reached through keys and the other is a
                ' 24-character column.
                Dim webRegionsInfo As New ListPropertyInfo With {.Name = "UserDefinedWebRegions", .Type = GetType(IUserDefinedWebRegions), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With webRegionsInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedWebRegions)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                webRegionsInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(webRegionsInfo)

                ' The view lists from here on are set up the same way as the lists above: a
                ' OneToMany relationship keyed on the customer's ids, with zero rows allowed.
                Dim allHierarchyViewListInfo As New ListPropertyInfo With {.Name = "UserDefinedAllHierarchyViewList", .Type = GetType(IUserDefinedAllHierarchyViewList), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With allHierarchyViewListInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedAllHierarchyViewList)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' The child side of this join is ThisMasterCustomerId and ThisSubcustomerId.
                    ' The company hierarchy list below uses the Organization fields instead, so
                    ' the two lists select rows by different child columns.
                    .Add(New RelationshipPair("MasterCustomerId", "ThisMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "ThisSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                allHierarchyViewListInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(allHierarchyViewListInfo)

                ' Campaign view rows join on the plain child keys, unlike the two hierarchy view
                ' lists on either side.
                Dim campaignViewListInfo As New ListPropertyInfo With {.Name = "UserDefinedCampaignViewList", .Type = GetType(IUserDefinedCampaignViewList), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With campaignViewListInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedCampaignViewList)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                campaignViewListInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(campaignViewListInfo)

                ' With the Organization-prefixed child keys, the rows selected are those whose
                ' organization ids equal this customer's ids.
                Dim companyHierarchyViewListInfo As New ListPropertyInfo With {.Name = "UserDefinedCompanyHierarchyViewList", .Type = GetType(IUserDefinedCompanyHierarchyViewList), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With companyHierarchyViewListInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedCompanyHierarchyViewList)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' The customer's key is matched against the child's
                    ' OrganizationMasterCustomerId and OrganizationSubcustomerId, not against the
                    ' child's own customer id fields.
                    .Add(New RelationshipPair("MasterCustomerId", "OrganizationMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "OrganizationSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                companyHierarchyViewListInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(companyHierarchyViewListInfo)

                ' The property and type names carry the UserDefinedObnora prefix while the local
                ' variable does not. Only Name and Type are used for the lookup.
                Dim viewPelvinexCustomeraapesInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewPelvinexCustomeraapes", .Type = GetType(IUserDefinedObnoraViewPelvinexCustomeraapes), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewPelvinexCustomeraapesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexCustomeraapes)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewPelvinexCustomeraapesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewPelvinexCustomeraapesInfo)

                ' The audit info list keeps the UserDefinedObnora prefix on both Name and type,
                ' like the other view lists in this group.
                Dim viewPelvinexCustomerauditinfosInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewPelvinexCustomerauditinfos", .Type = GetType(IUserDefinedObnoraViewPelvinexCustomerauditinfos), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewPelvinexCustomerauditinfosInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerauditinfos)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Audit info rows are joined through CustomerMasterCustomerId and
                    ' CustomerSubcustomerId on the child. The neighbouring PELVINEX view lists use
                    ' plain MasterCustomerId, except the plan info list, which uses the same
                    ' Customer-prefixed pair.
                    .Add(New RelationshipPair("MasterCustomerId", "CustomerMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "CustomerSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewPelvinexCustomerauditinfosInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewPelvinexCustomerauditinfosInfo)

                ' The other-member info list joins on the plain child keys, unlike its audit info
                ' and plan info neighbours.
                Dim viewPelvinexCustomerothermbrinfosInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewPelvinexCustomerothermbrinfos", .Type = GetType(IUserDefinedObnoraViewPelvinexCustomerothermbrinfos), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewPelvinexCustomerothermbrinfosInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerothermbrinfos)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewPelvinexCustomerothermbrinfosInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewPelvinexCustomerothermbrinfosInfo)

                ' This list is separate from UserDefinedPelvinexPlans above, which joins on the
                ' plain child keys. This one uses the Customer-prefixed keys instead, so the two
                ' select rows by different child fields.
                Dim viewPelvinexCustomerplaninfosInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewPelvinexCustomerplaninfos", .Type = GetType(IUserDefinedObnoraViewPelvinexCustomerplaninfos), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewPelvinexCustomerplaninfosInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerplaninfos)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Same Customer-prefixed child fields as the audit info list above.
                    .Add(New RelationshipPair("MasterCustomerId", "CustomerMasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "CustomerSubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewPelvinexCustomerplaninfosInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewPelvinexCustomerplaninfosInfo)

                ' Search screen rows join on the plain child keys. The Name and type spell
                ' Crmsearchscreens the same way.
                Dim viewCrmsearchscreensInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewCrmsearchscreens", .Type = GetType(IUserDefinedObnoraViewCrmsearchscreens), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewCrmsearchscreensInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewCrmsearchscreens)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewCrmsearchscreensInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewCrmsearchscreensInfo)

                ' The property name and the interface type both spell CRM360RELATIONSHIPEs in
                ' capitals. Lookups by name must use that spelling as written.
                Dim viewCustomerCrm360RelationshipesInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs", .Type = GetType(IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewCustomerCrm360RelationshipesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Only the master id is paired in this list. There is no SubCustomerId pair as
                    ' in every other list in this method, so rows are matched on MasterCustomerId
                    ' alone and are not narrowed by sub customer. The child side is
                    ' ThisCustomerId, not ThisMasterCustomerId as in the all-hierarchy list, so
                    ' copying the pair from there would name a different field.
                    .Add(New RelationshipPair("MasterCustomerId", "ThisCustomerId", True, ValuePropogationFlags.Always))
                    ' With only the master id paired, two customers that share master id M but
                    ' have sub ids 0 and 1 both pair with every row whose ThisCustomerId is M.
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewCustomerCrm360RelationshipesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewCustomerCrm360RelationshipesInfo)

                ' The property name (UserDefinedObnoraViewCustomerCusActivities) and the
                ' interface type (IUserDefinedObnoraViewCustomerCusactivitiees) differ here,
                ' unlike the other lists. Code that looks a list up by its Name has to use the
                ' Name string, not one built from the type.
                Dim viewCustomerCusActivitiesInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewCustomerCusActivities", .Type = GetType(IUserDefinedObnoraViewCustomerCusactivitiees), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewCustomerCusActivitiesInfo.Relationship
                    ' TargetCollectionInterface follows the type, not the Name, so it also uses
                    ' the Cusactivitiees spelling.
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewCustomerCusactivitiees)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewCustomerCusActivitiesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewCustomerCusActivitiesInfo)

                ' The active subscription view joins on the plain child keys. Activesubscriptiones
                ' is spelled the same way in Name and type.
                Dim viewSubscriptionActivesubscriptionesInfo As New ListPropertyInfo With {.Name = "UserDefinedObnoraViewSubscriptionActivesubscriptiones", .Type = GetType(IUserDefinedObnoraViewSubscriptionActivesubscriptiones), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With viewSubscriptionActivesubscriptionesInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedObnoraViewSubscriptionActivesubscriptiones)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                viewSubscriptionActivesubscriptionesInfo.AccessModifier = AccessModifiers.PrivateSet
                .Add(viewSubscriptionActivesubscriptionesInfo)

                ' This is the last property added in the method. It joins on the plain child keys,
                ' the same as UserDefinedOpportunities, yet it is a separate property with its own
                ' interface.
                Dim opportunityViewListInfo As New ListPropertyInfo With {.Name = "UserDefinedOpportunityViewList", .Type = GetType(IUserDefinedOpportunityViewList), .PropertyType = PropertyTypeEnum.Collection, .IsValueType = False}
                With opportunityViewListInfo.Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedOpportunityViewList)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    .Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Always))
                    .Add(New RelationshipPair("SubCustomerId", "SubcustomerId", True, ValuePropogationFlags.Always))
                    .RelationshipType = RelationshipTypeEnum.OneToMany
                End With
                opportunityViewListInfo.AccessModifier = AccessModifiers.PrivateSet
                ' This is the final Add inside the With block. Any property added after it would
                ' follow every list here.
                .Add(opportunityViewListInfo)
            End With
        End Sub

#End Region

    End Class

End Namespace

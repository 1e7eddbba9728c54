' Extends the generated customer balance list's schema with the user-defined balance columns that
' CustomerBalanceInfo exposes as properties. InitializeSchema first lets the base build its
' schema, then marks the object as a table and appends one property descriptor per field, each
' tying a property Name to a column name with its type, caption and limits. The four decimal
' fields share the same default and range, while the member-since field is a string with only a
' length limit.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace CustomerInfo

  <Serializable()> _
  Public Class CustomerBalanceInfoList
    Inherits Generated.CustomerInfo.CustomerBalanceInfoList

#Region " Constructors "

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

#End Region

#Region " Base Scheme Overrides "

    ''' <summary>
    ''' Runs the base schema setup first, so the user fields are appended to what the base builds.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      MyBase.InitializeSchema()
      With Schema
        ' Declares the underlying database object as a table for the whole schema.
        .DatabaseObjectType = DatabaseObjectTypeEnum.Table

        ' Only the first descriptor is created in its declaration; the others are created with New
        ' just before their With blocks.
        Dim hoursCurrentInfo As New DecimalValuePropertyInfo
        Dim hoursTotalInfo, membershipCurrentBalanceInfo, membershipTotalBalanceInfo As DecimalValuePropertyInfo
        Dim memberSinceInfo As StringValuePropertyInfo

        With hoursCurrentInfo
          ' Name must equal the key used by CustomerBalanceInfo's Getter and Setter, while
          ' ColumnName is the database column it maps to.
          .Name = "UserDefinedHoursCurrent"
          .ColumnName = "USR_HOURS_CURRENT"
          .Type = GetType(Decimal)
          .PropertyType = PropertyTypeEnum.Value
          .Caption = "Hours Current"
          .Description = "Hours Current"
          ' IsValueType is True for these scalar fields, unlike the list entry in
          ' CustomerFacilities, which sets it False.
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          ' The range of plus or minus 9999999999999.99 allows thirteen digits before the point
          ' and two after, fifteen in total; the default is 0.
          .DefaultValue = 0
          .MinValue = -9999999999999.99D
          .MaxValue = 9999999999999.99D
        End With
        .Add(hoursCurrentInfo)

        hoursTotalInfo = New DecimalValuePropertyInfo
        With hoursTotalInfo
          .Name = "UserDefinedHoursTotal"
          .ColumnName = "USR_HOURS_TOTAL"
          .Type = GetType(Decimal)
          .PropertyType = PropertyTypeEnum.Value
          .Caption = "Hours Total"
          .Description = "Hours Total"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          .DefaultValue = 0
          .MinValue = -9999999999999.99D
          .MaxValue = 9999999999999.99D
        End With
        .Add(hoursTotalInfo)

        membershipCurrentBalanceInfo = New DecimalValuePropertyInfo
        With membershipCurrentBalanceInfo
          .Name = "UserDefinedMembershipCurrentBalance"
          .ColumnName = "USR_MBR_CURRENT_BALANCE"
          .Type = GetType(Decimal)
          .PropertyType = PropertyTypeEnum.Value
          .Caption = "Membership Current Balance"
          .Description = "Membership Current Balance"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          ' Same default and range as the hours fields.
          .DefaultValue = 0
          .MinValue = -9999999999999.99D
          .MaxValue = 9999999999999.99D
        End With
        .Add(membershipCurrentBalanceInfo)

        membershipTotalBalanceInfo = New DecimalValuePropertyInfo
        With membershipTotalBalanceInfo
          .Name = "UserDefinedMembershipTotalBalance"
          .ColumnName = "USR_MBR_TOTAL_BALANCE"
          .Type = GetType(Decimal)
          .PropertyType = PropertyTypeEnum.Value
          .Caption = "Membership Total Balance"
          .Description = "Membership Total Balance"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          .DefaultValue = 0
          .MinValue = -9999999999999.99D
          .MaxValue = 9999999999999.99D
        End With
        .Add(membershipTotalBalanceInfo)

        ' Member since is described as a string column, so no numeric range or default is set,
        ' only a maximum length of 8000.
        memberSinceInfo = New StringValuePropertyInfo
        With memberSinceInfo
          .Name = "UserDefinedMemberSince"
          .ColumnName = "USR_MEMBER_SINCE"
          .Type = GetType(String)
          .PropertyType = PropertyTypeEnum.Value
          .Caption = "Member Since"
          .Description = "Member Since"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          .MaxLength = 8000
        End With
        .Add(memberSinceInfo)

      End With

    End Sub

#End Region

  End Class

End Namespace

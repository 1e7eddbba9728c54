' Extends the generated customer facilities list's schema with two user-defined code fields and
' one related child list, which CustomerFacility exposes as properties. After the base builds its
' schema, each code field is tied to a column and to a code list chosen by Subsystem and Type
' parameters. The child list is described as a one-to-many relationship rather than as a column.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.User.UserDefinedInfo

Namespace CustomerInfo
  <Serializable()> _
  Public Class CustomerFacilities
    Inherits Generated.CustomerInfo.CustomerFacilities

#Region " Methods "

    Protected Overrides Sub InitializeSchema()
      ' The base schema comes first so these entries are appended to it.
      MyBase.InitializeSchema()
      With Schema
        .DatabaseObjectType = DatabaseObjectTypeEnum.Table

        Dim confirmTextListInfo As ListPropertyInfo
        Dim facilityRegionInfo As New CodePropertyInfo
        Dim webRegionInfo As CodePropertyInfo

        With facilityRegionInfo
          .Name = "UserDefinedFacilityRegion"
          .ColumnName = "USR_FACILITY_REGION"
          .Type = GetType(AppCode)
          ' Code-typed entries hold AppCode objects; the Subsystem and Type parameters pick which
          ' code list supplies valid values, here CUS with FACILITY_REGION.
          .PropertyType = PropertyTypeEnum.Code
          .Caption = "Facility Region"
          .Description = "Facility Region"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          .Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
          .Parameters.Add(New CodeParameter("Type", "FACILITY_REGION", False))
        End With
        .Add(facilityRegionInfo)

        webRegionInfo = New CodePropertyInfo
        With webRegionInfo
          .Name = "UserDefinedWebRegion"
          .ColumnName = "USR_WEB_REGION"
          .Type = GetType(AppCode)
          .PropertyType = PropertyTypeEnum.Code
          .Caption = "Web Region"
          .Description = "Web Region"
          .IsValueType = True
          .IsRequired = False
          .Unicode = False
          .KeyPosition = 0
          .AccessModifier = AccessModifiers.ReadWrite
          ' Web region draws its codes from a different subsystem, WEB, with type WEB_REGION.
          .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))
          .Parameters.Add(New CodeParameter("Type", "WEB_REGION", False))
        End With
        .Add(webRegionInfo)

        confirmTextListInfo = New ListPropertyInfo
        With confirmTextListInfo
          ' The list entry has no ColumnName: it describes a related collection of type
          ' IUserDefinedCustomerFacilityConfirmTextList rather than a stored column, and
          ' IsValueType is False.
          .Name = "UserDefinedCustomerFacilityConfirmTextList"
          .Type = GetType(IUserDefinedCustomerFacilityConfirmTextList)
          .PropertyType = PropertyTypeEnum.List
          .IsValueType = False
          .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerFacilityConfirmTextList)
          .Relationship.MinOccurs = 0
          .Relationship.MaxOccurs = 0
          ' Child rows are tied to this facility by matching the FacilityMasterCustomer and
          ' FacilitySubCustomer fields, with propagation set to Always.
          .Relationship.Add(New RelationshipPair("FacilityMasterCustomer", "FacilityMasterCustomer", True, ValuePropogationFlags.Always))
          .Relationship.Add(New RelationshipPair("FacilitySubCustomer", "FacilitySubcustomer", True, ValuePropogationFlags.Always))
          ' One facility relates to many confirm text entries.
          .Relationship.RelationshipType = RelationshipTypeEnum.OneToMany
          .AccessModifier = AccessModifiers.ReadWrite
        End With
        .Add(confirmTextListInfo)

      End With
    End Sub

#End Region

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

  End Class

End Namespace

' Builds the schema for the product collection. After the base schema is built, it adds the four
' scalar fields and the two child lists that Product exposes, each under the same name Product
' passes to Getter and Setter. Scalar entries pair that name with an upper-case USR_ name and set
' limits such as maximum length or numeric range. List entries tie child rows to the product by
' ProductId.
Namespace ProductInfo
<Serializable()> _
Public Class Products
	Inherits CALNENIX.API.Base.ProductInfo.Products
	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub
	Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

	Protected Overrides Sub InitializeSchema()
		' The base properties are registered first, so the entries below extend the base schema
		' rather than precede it.
		MyBase.InitializeSchema()
		With Schema
			.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.AutoAssign

			' The second argument repeats the property name; the third is the upper-case USR_ name
			' for the field.
			.Properties.Add(New CALNENIX.API.Core.BooleanValuePropertyInfo( "UserDefinedProjectProductFlag", "UserDefinedProjectProductFlag", "USR_PROJECT_PRODUCT_FLAG", CALNENIX.Enumerations.PropertyTypeEnum.Base,  True))
			' MaxLength 12 bounds the master customer id, for example a 13-character id exceeds
			' it.
			.Properties.Add(New CALNENIX.API.Core.StringValuePropertyInfo( "UserDefinedSubgroupMasterCustomerId", "UserDefinedSubgroupMasterCustomerId", "USR_SUBGROUP_MASTER_CUSTOMER_ID", CALNENIX.Enumerations.PropertyTypeEnum.Base,  True) With {.MaxLength = 12})
			' Default 0 with bounds 0 to 999, so 999 is the largest permitted value and 1000 falls
			' outside the range.
			.Properties.Add(New CALNENIX.API.Core.IntegerValuePropertyInfo( "UserDefinedSubgroupSubcustomerId", "UserDefinedSubgroupSubcustomerId", "USR_SUBGROUP_SUB_CUSTOMER_ID", CALNENIX.Enumerations.PropertyTypeEnum.Base,  True) With {.DefaultValue = 0, .MinValue = 0, .MaxValue = 999})
			' USR_OFFICE gets a far larger cap of 8000 characters.
			.Properties.Add(New CALNENIX.API.Core.StringValuePropertyInfo( "UserDefinedOffice", "UserDefinedOffice", "USR_OFFICE", CALNENIX.Enumerations.PropertyTypeEnum.Base,  True) With {.MaxLength = 8000})

			' The list is one-to-many and joined on ProductId on both sides; the same interface
			' type is given for both type arguments.
			.Properties.Add(New CALNENIX.API.Core.ListPropertyInfo( "UserDefinedMeetingProductConfirmTextList", "UserDefinedMeetingProductConfirmTextList", GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmTextList), GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmTextList), 0, 0, CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany,	CALNENIX.Enumerations.PropertyTypeEnum.List, False, "ProductId", "ProductId", True))
			.Properties.Add(New CALNENIX.API.Core.ListPropertyInfo( "UserDefinedObnoraViewPrdAttacheddoces", "UserDefinedObnoraViewPrdAttacheddoces", GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPrdAttacheddoces), GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPrdAttacheddoces), 0, 0, CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany,	CALNENIX.Enumerations.PropertyTypeEnum.List, False, "ProductId", "ProductId", True))

		End With
	End Sub

End Class
End Namespace

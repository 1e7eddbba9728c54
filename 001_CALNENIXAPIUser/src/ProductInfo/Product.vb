' Extends the base product with extra fields stored through Getter and Setter. Their keys match
' the property names registered in Products.InitializeSchema, so renaming a key here needs the
' same rename there. Scalar properties convert Getter results with CBool, CStr or CInt. Two
' read-only properties return child lists cast to their interfaces. The constructors only forward
' to the base.
Namespace ProductInfo
<Serializable()> _
Public Class Product
	Inherits CALNENIX.API.Base.ProductInfo.Product
	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
		MyBase.New(Container)
	End Sub
	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
		MyBase.New(Container, Row)
	End Sub
	Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
		MyBase.New(Schema)
	End Sub
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedProjectProductFlag() As Boolean
		Get
			Return CBool(Getter("UserDefinedProjectProductFlag"))
		End Get
		Set(ByVal Value As Boolean)
			Setter("UserDefinedProjectProductFlag", Value)
		End Set
	End Property

	''' <summary>
	''' Products caps this id at 12 characters; CStr passes a Nothing from Getter through unchanged.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedSubgroupMasterCustomerId() As String
		Get
			Return CStr(Getter("UserDefinedSubgroupMasterCustomerId"))
		End Get
		Set(ByVal Value As String)
			Setter("UserDefinedSubgroupMasterCustomerId", Value)
		End Set
	End Property

	''' <summary>
	''' Products declares a default of 0 and a range of 0 to 999; CInt also turns a Nothing from
	''' Getter into 0.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedSubgroupSubcustomerId() As Integer
		Get
			Return CInt(Getter("UserDefinedSubgroupSubcustomerId"))
		End Get
		Set(ByVal Value As Integer)
			Setter("UserDefinedSubgroupSubcustomerId", Value)
		End Set
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedOffice() As String
		Get
			Return CStr(Getter("UserDefinedOffice"))
		End Get
		Set(ByVal Value As String)
			Setter("UserDefinedOffice", Value)
		End Set
	End Property

	''' <summary>
	''' Products registers this list as one-to-many, joined on ProductId; CType throws
	''' InvalidCastException on any object that does not implement the interface.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMeetingProductConfirmTextList() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmTextList
		Get
			Return CType(Getter("UserDefinedMeetingProductConfirmTextList"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmTextList)
		End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedObnoraViewPrdAttacheddoces() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPrdAttacheddoces
		Get
			Return CType(Getter("UserDefinedObnoraViewPrdAttacheddoces"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPrdAttacheddoces)
		End Get
	End Property

End Class
End Namespace

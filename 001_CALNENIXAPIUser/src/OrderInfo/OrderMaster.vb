' Extends the base order master with extra order fields. Each field is read and written through
' the base class's Getter and Setter, using a string key equal to the property's own name. Getter
' results are converted to the property's type with CDec, CBool, CStr, CInt, CLng or CType, and
' Setter receives the typed value as given. The constructors add no state and only forward to the
' matching base constructors.
Namespace OrderInfo
<Serializable()> _
Public Class OrderMaster
	Inherits CALNENIX.API.Base.OrderInfo.OrderMaster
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
	''' <summary>
	''' Bindable(True) marks the property for data binding; if Getter yields Nothing, CDec turns it
	''' into 0, so the amount then reads as zero.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedOriginalBillAmt() As Decimal
		Get
			Return CDec(Getter("UserDefinedOriginalBillAmt"))
		End Get
		Set(ByVal Value As Decimal)
			Setter("UserDefinedOriginalBillAmt", Value)
		End Set
	End Property

	''' <summary>
	''' A Nothing from Getter reads as False under CBool.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedSpecialHandlingFlag() As Boolean
		Get
			Return CBool(Getter("UserDefinedSpecialHandlingFlag"))
		End Get
		Set(ByVal Value As Boolean)
			Setter("UserDefinedSpecialHandlingFlag", Value)
		End Set
	End Property

	''' <summary>
	''' CStr passes a Nothing from Getter through unchanged, so callers must allow a null id.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedAttentionMasterCustomerId() As String
		Get
			Return CStr(Getter("UserDefinedAttentionMasterCustomerId"))
		End Get
		Set(ByVal Value As String)
			Setter("UserDefinedAttentionMasterCustomerId", Value)
		End Set
	End Property

	''' <summary>
	''' CInt turns a Nothing from Getter into 0.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedAttentionSubcustomerId() As Integer
		Get
			Return CInt(Getter("UserDefinedAttentionSubcustomerId"))
		End Get
		Set(ByVal Value As Integer)
			Setter("UserDefinedAttentionSubcustomerId", Value)
		End Set
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedAttentionEmailAddress() As String
		Get
			Return CStr(Getter("UserDefinedAttentionEmailAddress"))
		End Get
		Set(ByVal Value As String)
			Setter("UserDefinedAttentionEmailAddress", Value)
		End Set
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable Property UserDefinedAttentionAddressId() As Long
		Get
			Return CLng(Getter("UserDefinedAttentionAddressId"))
		End Get
		Set(ByVal Value As Long)
			Setter("UserDefinedAttentionAddressId", Value)
		End Set
	End Property

	''' <summary>
	''' There is only a getter, so callers work with the returned collection rather than replacing
	''' it; CType throws InvalidCastException if Getter returns an object that does not implement
	''' the interface.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedOrderNotesConvs() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOrderNotesConvs
		Get
			Return CType(Getter("UserDefinedOrderNotesConvs"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedOrderNotesConvs)
		End Get
	End Property

End Class
End Namespace

' Extends the base call-center staff assignment object without adding behavior. Each constructor
' passes its arguments unchanged to the matching base constructor, so construction, row binding
' and deserialization all work exactly as they do in the base class.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Shared.SharedGlobalDeclarations


Namespace CallCenterInfo
	
	<Serializable()> _
	Public Class CallCenterStaffAssignment
		Inherits CALNENIX.API.Base.CallCenterInfo.CallCenterStaffAssignment
		
		#Region " Methods to Customize CallCenterStaffAssignmentImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

	End Class
End Namespace

Option Explicit On
Imports System.ComponentModel

Namespace UserDefinedInfo

		''' <summary>
		''' UserDefinedObnoraViewShptTimeslipsbymember provides a strongly-typed interface for data binding to the USR_OBNORA_VW_SHPT_TimeslipsByMember table (Timeslips by member). 
		''' </summary>
		''' <remarks></remarks>
		<Serializable()> _
			Public Class UserDefinedObnoraViewShptTimeslipsbymember
				Inherits CALNENIX.API.Core.BusinessObject
				Implements IUserDefinedObnoraViewShptTimeslipsbymember

	#Region " Constructors (standard) "

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymember object. 
				''' </summary>
				''' <remarks>Used by Deserialize</remarks>
				Public Sub New()
				End Sub

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymember object. 
				''' </summary>
				''' <param name="Container">Used to set the parent UserDefinedObnoraViewShptTimeslipsbymembers object.</param>
				''' <remarks></remarks>
				Public Sub New(Container As CALNENIX.API.Core.IBusinessObjectCollection)
					MyBase.New(Container)
				End Sub

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymember object. 
				''' </summary>
				''' <param name="Container">Used to set the parent UserDefinedObnoraViewShptTimeslipsbymembers object.</param>
				''' <param name="Row">Used to initialize the object from a System.Data.DataRow object. Values are automatically formatted to the current system locale.</param>
				''' <remarks></remarks>
				Public Sub New(Container As CALNENIX.API.Core.IBusinessObjectCollection, Row As DataRow)
					MyBase.New(Container, Row)
				End Sub

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymember object. 
				''' </summary>
				''' <param name="Schema"></param>
				''' <remarks>Used by Serialize.</remarks>
				Public Sub New(Schema As CALNENIX.API.Core.ISchema)
					MyBase.New(Schema)
				End Sub

	#End Region

	#Region " Constructors (special) "

				''' <summary>
				''' The serialization formatter needs this exact signature to rebuild the item;
				''' removing it breaks deserialization.
				''' </summary>
				Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
					MyBase.New(info, context)
				End Sub

	#End Region

	#Region " Public Properties "

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks>This member is part of the UserDefinedObnoraViewShptTimeslipsbymember's primary key.</remarks>
				Public Overridable ReadOnly Property CustomerId As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.CustomerId
					Get
						' Each Getter key is the schema property name; renaming a property in
						' InitializeSchema without changing the string here breaks the lookup.
						' This class declares no setters, matching the read-only view.
						Return Getter("CustomerId")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks>This member is part of the UserDefinedObnoraViewShptTimeslipsbymember's primary key.</remarks>
				Public Overridable ReadOnly Property TimeSlipId As Long Implements IUserDefinedObnoraViewShptTimeslipsbymember.TimeSlipId
					Get
						' Second part of the key; the schema limits it to 0 through 999999999999.
						Return Getter("TimeSlipId")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property TimeslipDate As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.TimeslipDate
					Get
						' Returned as text, as the view supplies it, not as a DateTime.
						Return Getter("TimeslipDate")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property ServiceCode As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.ServiceCode
					Get
						Return Getter("ServiceCode")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property ActivityCode As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.ActivityCode
					Get
						Return Getter("ActivityCode")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property ContactCase As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.ContactCase
					Get
						Return Getter("ContactCase")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property Username As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.Username
					Get
						Return Getter("Username")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property TimeslipHours As String Implements IUserDefinedObnoraViewShptTimeslipsbymember.TimeslipHours
					Get
						' Hours are text as well; convert them before adding them up.
						Return Getter("TimeslipHours")
					End Get
				End Property

				''' <summary>
				''' 
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Overridable ReadOnly Property TimeslipRank As Long Implements IUserDefinedObnoraViewShptTimeslipsbymember.TimeslipRank
					Get
						' Not required in the schema, which gives it a default of 0.
						Return Getter("TimeslipRank")
					End Get
				End Property


	#End Region

	End Class


End Namespace

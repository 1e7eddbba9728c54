' Wraps a single project record as a serializable business object whose fields are all kept in the
' BusinessObject base and reached by name through Getter and Setter. Each scalar property is a
' thin typed view over one named field, with the key string matching the property name. Four-pair
' groups of code fields add a companion String property that reads and writes the same slot as a
' plain code. A final block of read-only properties returns related child collections from the
' same base store. The constructors only forward to the base, so the store is set up by whichever
' base overload the caller picks.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' Marks the type for .NET binary serialization; the deserialization constructor below is the
	''' matching entry point.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinProject
		Inherits BusinessObject
		Implements IUserDefinedMelsalinProject
		''' <summary>
		''' Parameterless form, so a bare instance can be created before any container, row or
		''' schema is known.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub 
		''' <summary>
		''' Joins a collection without a data row; passing Nothing as the row leaves the base to set
		''' up its field store without an existing record.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container,Nothing)
		End Sub
		''' <summary>
		''' Used when the object is built from an existing DataRow, typically while a container
		''' fills itself from query results.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection,ByVal Row As DataRow)
			MyBase.New(Container,Row)
		End Sub 
		''' <summary>
		''' Builds the object from a schema alone, with no container and no row, leaving the base to
		''' lay out its fields.
		''' </summary>
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' The (SerializationInfo, StreamingContext) signature is the one .NET serialization looks
		''' for when a type restores its own state; it passes both straight to the base so all field
		''' values come back from there.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub  

		''' <summary>
		''' Each scalar property follows one pattern: the getter converts the named field with
		''' CType, and the setter hands the value to Setter under the same key, so the string in
		''' both accessors must stay identical to reach the same field.
		''' </summary>
		Public Overridable Property ProjectId As Long Implements IUserDefinedMelsalinProject.ProjectId
			Get 
				' When the stored value is Nothing, CType to Long yields 0 rather than failing, so
				' a missing id reads as zero.
				Return CType(Getter("ProjectId"),Long)
			End Get
			Set 
				Setter("ProjectId", Value)
			End Set
		End Property
		Public Overridable Property ProjectCode As String Implements IUserDefinedMelsalinProject.ProjectCode
			Get 
				Return CType(Getter("ProjectCode"),String)
			End Get
			Set 
				Setter("ProjectCode", Value)
			End Set
		End Property
		Public Overridable Property ProjectType As String Implements IUserDefinedMelsalinProject.ProjectType
			Get 
				Return CType(Getter("ProjectType"),String)
			End Get
			Set 
				Setter("ProjectType", Value)
			End Set
		End Property
		Public Overridable Property ProjectDescription As String Implements IUserDefinedMelsalinProject.ProjectDescription
			Get 
				Return CType(Getter("ProjectDescription"),String)
			End Get
			Set 
				Setter("ProjectDescription", Value)
			End Set
		End Property
		''' <summary>
		''' Holds the status as a code object; ProjectStatusString below is a text view over this
		''' same field, not a separate value.
		''' </summary>
		Public Overridable Property ProjectStatus As ICode Implements IUserDefinedMelsalinProject.ProjectStatus
			Get 
				Return CType(Getter("ProjectStatus"),ICode)
			End Get
			Set 
				Setter("ProjectStatus", Value)
			End Set
		End Property
		''' <summary>
		''' Getter and setter go through different paths. Reading uses the raw field, while writing
		''' goes through the typed ProjectStatus property, so both end in the same "ProjectStatus"
		''' slot.
		''' </summary>
		Public Overridable Property ProjectStatusString As String Implements IUserDefinedMelsalinProject.ProjectStatusString
			Get 
                ' Reads the field directly rather than through ProjectStatus, and assigns it
                ' straight to an ICode variable for the null test.
                Dim value As ICode = Getter("ProjectStatus")
                ' An absent code returns String.Empty rather than Nothing, so callers can
                ' concatenate or compare without a null check. For example, a status with Code "A"
                ' gives "A", and no status gives "".
                If (value Is Nothing) Then
                    Return String.Empty
                Else 
                    Return value.Code
                End If
				
			End Get
			Set
                ' Turns text into a code object by calling List with the string on the code
                ' currently returned by ProjectStatus, then ToCodeObject. The result is stored
                ' through the ProjectStatus setter, so it lands under the "ProjectStatus" key.
                ' Assigning "A" then reading ProjectStatusString returns the Code of whatever
                ' object ToCodeObject produced.
                ProjectStatus = ProjectStatus.List(value).ToCodeObject
			End Set
		End Property 

		''' <summary>
		''' Customer references are kept as a pair: a String master id here, plus an Integer sub id
		''' in the next property. Bill, Attention and MembershipHrsContact repeat the same two-part
		''' shape.
		''' </summary>
		Public Overridable Property MainMasterCustomerId As String Implements IUserDefinedMelsalinProject.MainMasterCustomerId
			Get 
				Return CType(Getter("MainMasterCustomerId"),String)
			End Get
			Set 
				Setter("MainMasterCustomerId", Value)
			End Set
		End Property
		''' <summary>
		''' Integer conversion of a Nothing field gives 0, the same as for the Long ids.
		''' </summary>
		Public Overridable Property MainSubcustomerId As Integer Implements IUserDefinedMelsalinProject.MainSubcustomerId
			Get 
				Return CType(Getter("MainSubcustomerId"),Integer)
			End Get
			Set 
				Setter("MainSubcustomerId", Value)
			End Set
		End Property
		Public Overridable Property ProjectOwner As String Implements IUserDefinedMelsalinProject.ProjectOwner
			Get 
				Return CType(Getter("ProjectOwner"),String)
			End Get
			Set 
				Setter("ProjectOwner", Value)
			End Set
		End Property
		Public Overridable Property ProductId As Long Implements IUserDefinedMelsalinProject.ProductId
			Get 
				Return CType(Getter("ProductId"),Long)
			End Get
			Set 
				Setter("ProductId", Value)
			End Set
		End Property
		''' <summary>
		''' Another code-valued field with a string companion; the same read-raw /
		''' write-through-typed-property split applies.
		''' </summary>
		Public Overridable Property StateCode As ICode Implements IUserDefinedMelsalinProject.StateCode
			Get 
				Return CType(Getter("StateCode"),ICode)
			End Get
			Set 
				Setter("StateCode", Value)
			End Set
		End Property
		Public Overridable Property StateCodeString As String Implements IUserDefinedMelsalinProject.StateCodeString
			Get 
                ' Unlike StateCode's getter, this returns "" for a missing code instead of
                ' Nothing.
                Dim value As ICode = Getter("StateCode")
                If (value Is Nothing) Then
                    Return String.Empty
                Else 
                    Return value.Code
                End If
				
			End Get
			Set
                ' Resolves the text through List on the current StateCode value and stores the
                ' converted object via the StateCode setter.
                StateCode = StateCode.List(value).ToCodeObject
			End Set
		End Property 

		''' <summary>
		''' For Date properties, a Nothing field converts to Date's default value (1 January of year
		''' 1), so an unset date is not distinguishable from that value here.
		''' </summary>
		Public Overridable Property ProjectStartDate As Date Implements IUserDefinedMelsalinProject.ProjectStartDate
			Get 
				Return CType(Getter("ProjectStartDate"),Date)
			End Get
			Set 
				Setter("ProjectStartDate", Value)
			End Set
		End Property
		Public Overridable Property ProjectEndDate As Date Implements IUserDefinedMelsalinProject.ProjectEndDate
			Get 
				Return CType(Getter("ProjectEndDate"),Date)
			End Get
			Set 
				Setter("ProjectEndDate", Value)
			End Set
		End Property
		''' <summary>
		''' Boolean flags convert a Nothing field to False, so an unset flag reads as off.
		''' </summary>
		Public Overridable Property DefaultProjectFlag As Boolean Implements IUserDefinedMelsalinProject.DefaultProjectFlag
			Get 
				Return CType(Getter("DefaultProjectFlag"),Boolean)
			End Get
			Set 
				Setter("DefaultProjectFlag", Value)
			End Set
		End Property
		Public Overridable Property SubsdiaryAllowedFlag As Boolean Implements IUserDefinedMelsalinProject.SubsdiaryAllowedFlag
			Get 
				Return CType(Getter("SubsdiaryAllowedFlag"),Boolean)
			End Get
			Set 
				Setter("SubsdiaryAllowedFlag", Value)
			End Set
		End Property
		Public Overridable Property RequireTimeslipDescriptionFlag As Boolean Implements IUserDefinedMelsalinProject.RequireTimeslipDescriptionFlag
			Get 
				Return CType(Getter("RequireTimeslipDescriptionFlag"),Boolean)
			End Get
			Set 
				Setter("RequireTimeslipDescriptionFlag", Value)
			End Set
		End Property
		''' <summary>
		''' The billing type is a code object, and ProjectBillingTypeString exposes it as text using
		''' the same pattern as the status field.
		''' </summary>
		Public Overridable Property ProjectBillingType As ICode Implements IUserDefinedMelsalinProject.ProjectBillingType
			Get 
				Return CType(Getter("ProjectBillingType"),ICode)
			End Get
			Set 
				Setter("ProjectBillingType", Value)
			End Set
		End Property
		Public Overridable Property ProjectBillingTypeString As String Implements IUserDefinedMelsalinProject.ProjectBillingTypeString
			Get 
                ' The raw field is read here; the conversion to a code happens only in the setter
                ' below.
                Dim value As ICode = Getter("ProjectBillingType")
                If (value Is Nothing) Then
                    Return String.Empty
                Else 
                    Return value.Code
                End If
				
			End Get
			Set
                ' The string is looked up via List on the existing ProjectBillingType object, and
                ' the result is written back through the typed property so both views share the
                ' "ProjectBillingType" key.
                ProjectBillingType = ProjectBillingType.List(value).ToCodeObject
			End Set
		End Property 

		''' <summary>
		''' The billing cycle follows the same code-plus-string pairing as billing type.
		''' </summary>
		Public Overridable Property ProjectBillingCycle As ICode Implements IUserDefinedMelsalinProject.ProjectBillingCycle
			Get 
				Return CType(Getter("ProjectBillingCycle"),ICode)
			End Get
			Set 
				Setter("ProjectBillingCycle", Value)
			End Set
		End Property
		Public Overridable Property ProjectBillingCycleString As String Implements IUserDefinedMelsalinProject.ProjectBillingCycleString
			Get 
                ' A missing cycle gives "" rather than Nothing.
                Dim value As ICode = Getter("ProjectBillingCycle")
                If (value Is Nothing) Then
                    Return String.Empty
                Else 
                    Return value.Code
                End If
				
			End Get
			Set
                ' The conversion goes through the current ProjectBillingCycle's List, then
                ' ToCodeObject, and is stored via the typed setter.
                ProjectBillingCycle = ProjectBillingCycle.List(value).ToCodeObject
			End Set
		End Property 

		''' <summary>
		''' Money amounts are Decimal, so CType keeps exact decimal values, and a Nothing field
		''' reads as 0.
		''' </summary>
		Public Overridable Property FixedCapFloorAmount As Decimal Implements IUserDefinedMelsalinProject.FixedCapFloorAmount
			Get 
				Return CType(Getter("FixedCapFloorAmount"),Decimal)
			End Get
			Set 
				Setter("FixedCapFloorAmount", Value)
			End Set
		End Property
		Public Overridable Property EstimatedAmount As Decimal Implements IUserDefinedMelsalinProject.EstimatedAmount
			Get 
				Return CType(Getter("EstimatedAmount"),Decimal)
			End Get
			Set 
				Setter("EstimatedAmount", Value)
			End Set
		End Property
		Public Overridable Property BillMasterCustomerId As String Implements IUserDefinedMelsalinProject.BillMasterCustomerId
			Get 
				Return CType(Getter("BillMasterCustomerId"),String)
			End Get
			Set 
				Setter("BillMasterCustomerId", Value)
			End Set
		End Property
		Public Overridable Property BillSubcustomerId As Integer Implements IUserDefinedMelsalinProject.BillSubcustomerId
			Get 
				Return CType(Getter("BillSubcustomerId"),Integer)
			End Get
			Set 
				Setter("BillSubcustomerId", Value)
			End Set
		End Property
		Public Overridable Property AttentionMasterCustomerId As String Implements IUserDefinedMelsalinProject.AttentionMasterCustomerId
			Get 
				Return CType(Getter("AttentionMasterCustomerId"),String)
			End Get
			Set 
				Setter("AttentionMasterCustomerId", Value)
			End Set
		End Property
		Public Overridable Property AttentionSubcustomerId As Integer Implements IUserDefinedMelsalinProject.AttentionSubcustomerId
			Get 
				Return CType(Getter("AttentionSubcustomerId"),Integer)
			End Get
			Set 
				Setter("AttentionSubcustomerId", Value)
			End Set
		End Property
		''' <summary>
		''' Unlike the customer ids, the address id is a single Long.
		''' </summary>
		Public Overridable Property BillAddressId As Long Implements IUserDefinedMelsalinProject.BillAddressId
			Get 
				Return CType(Getter("BillAddressId"),Long)
			End Get
			Set 
				Setter("BillAddressId", Value)
			End Set
		End Property
		Public Overridable Property PONumber As String Implements IUserDefinedMelsalinProject.PONumber
			Get 
				Return CType(Getter("PONumber"),String)
			End Get
			Set 
				Setter("PONumber", Value)
			End Set
		End Property
		Public Overridable Property BillSubsidiariesFlag As Boolean Implements IUserDefinedMelsalinProject.BillSubsidiariesFlag
			Get 
				Return CType(Getter("BillSubsidiariesFlag"),Boolean)
			End Get
			Set 
				Setter("BillSubsidiariesFlag", Value)
			End Set
		End Property
		Public Overridable Property ProjectDetailReportOverrideFlag As Boolean Implements IUserDefinedMelsalinProject.ProjectDetailReportOverrideFlag
			Get 
				Return CType(Getter("ProjectDetailReportOverrideFlag"),Boolean)
			End Get
			Set 
				Setter("ProjectDetailReportOverrideFlag", Value)
			End Set
		End Property
		Public Overridable Property AddedBy As String Implements IUserDefinedMelsalinProject.AddedBy
			Get 
				Return CType(Getter("AddedBy"),String)
			End Get
			Set 
				Setter("AddedBy", Value)
			End Set
		End Property
		Public Overridable Property AddedOn As Date Implements IUserDefinedMelsalinProject.AddedOn
			Get 
				Return CType(Getter("AddedOn"),Date)
			End Get
			Set 
				Setter("AddedOn", Value)
			End Set
		End Property
		Public Overridable Property ChangedBy As String Implements IUserDefinedMelsalinProject.ChangedBy
			Get 
				Return CType(Getter("ChangedBy"),String)
			End Get
			Set 
				Setter("ChangedBy", Value)
			End Set
		End Property
		Public Overridable Property ChangedOn As Date Implements IUserDefinedMelsalinProject.ChangedOn
			Get 
				Return CType(Getter("ChangedOn"),Date)
			End Get
			Set 
				Setter("ChangedOn", Value)
			End Set
		End Property
		''' <summary>
		''' Stored and returned like any other Long field; this class attaches no extra logic to it.
		''' </summary>
		Public Overridable Property ConcurrencyId As Long Implements IUserDefinedMelsalinProject.ConcurrencyId
			Get 
				Return CType(Getter("ConcurrencyId"),Long)
			End Get
			Set 
				Setter("ConcurrencyId", Value)
			End Set
		End Property
		''' <summary>
		''' RMAHours is a whole-number Long, while UsedHours, HoursThreshold and HoursMax below are
		''' Decimal. Arithmetic that mixes them widens to Decimal.
		''' </summary>
		Public Overridable Property RMAHours As Long Implements IUserDefinedMelsalinProject.RMAHours
			Get 
				Return CType(Getter("RMAHours"),Long)
			End Get
			Set 
				Setter("RMAHours", Value)
			End Set
		End Property
		Public Overridable Property UsedHours As Decimal Implements IUserDefinedMelsalinProject.UsedHours
			Get 
				Return CType(Getter("UsedHours"),Decimal)
			End Get
			Set 
				Setter("UsedHours", Value)
			End Set
		End Property
		Public Overridable Property OverrideProjectBillingDetail As Boolean Implements IUserDefinedMelsalinProject.OverrideProjectBillingDetail
			Get 
				Return CType(Getter("OverrideProjectBillingDetail"),Boolean)
			End Get
			Set 
				Setter("OverrideProjectBillingDetail", Value)
			End Set
		End Property
		Public Overridable Property SourceOrderNumber As String Implements IUserDefinedMelsalinProject.SourceOrderNumber
			Get 
				Return CType(Getter("SourceOrderNumber"),String)
			End Get
			Set 
				Setter("SourceOrderNumber", Value)
			End Set
		End Property
		''' <summary>
		''' The line number is Decimal rather than Integer, so a fractional value is kept as stored.
		''' </summary>
		Public Overridable Property SourceOrderLineNumber As Decimal Implements IUserDefinedMelsalinProject.SourceOrderLineNumber
			Get 
				Return CType(Getter("SourceOrderLineNumber"),Decimal)
			End Get
			Set 
				Setter("SourceOrderLineNumber", Value)
			End Set
		End Property
		Public Overridable Property HoursThreshold As Decimal Implements IUserDefinedMelsalinProject.HoursThreshold
			Get 
				Return CType(Getter("HoursThreshold"),Decimal)
			End Get
			Set 
				Setter("HoursThreshold", Value)
			End Set
		End Property
		Public Overridable Property HoursMax As Decimal Implements IUserDefinedMelsalinProject.HoursMax
			Get 
				Return CType(Getter("HoursMax"),Decimal)
			End Get
			Set 
				Setter("HoursMax", Value)
			End Set
		End Property
		''' <summary>
		''' The flag and ThresholdMsgDate further down are plain fields. Nothing in this class sets
		''' one when the other changes.
		''' </summary>
		Public Overridable Property ThresholdMsgSent As Boolean Implements IUserDefinedMelsalinProject.ThresholdMsgSent
			Get 
				Return CType(Getter("ThresholdMsgSent"),Boolean)
			End Get
			Set 
				Setter("ThresholdMsgSent", Value)
			End Set
		End Property
		Public Overridable Property MembershipHrsNotificationFlag As Boolean Implements IUserDefinedMelsalinProject.MembershipHrsNotificationFlag
			Get 
				Return CType(Getter("MembershipHrsNotificationFlag"),Boolean)
			End Get
			Set 
				Setter("MembershipHrsNotificationFlag", Value)
			End Set
		End Property
		Public Overridable Property MembershipHrsContactMasterCustomerId As String Implements IUserDefinedMelsalinProject.MembershipHrsContactMasterCustomerId
			Get 
				Return CType(Getter("MembershipHrsContactMasterCustomerId"),String)
			End Get
			Set 
				Setter("MembershipHrsContactMasterCustomerId", Value)
			End Set
		End Property
		Public Overridable Property MembershipHrsContactSubcustomerId As Integer Implements IUserDefinedMelsalinProject.MembershipHrsContactSubcustomerId
			Get 
				Return CType(Getter("MembershipHrsContactSubcustomerId"),Integer)
			End Get
			Set 
				Setter("MembershipHrsContactSubcustomerId", Value)
			End Set
		End Property
		Public Overridable Property MembershipHrsEmail As String Implements IUserDefinedMelsalinProject.MembershipHrsEmail
			Get 
				Return CType(Getter("MembershipHrsEmail"),String)
			End Get
			Set 
				Setter("MembershipHrsEmail", Value)
			End Set
		End Property
		Public Overridable Property MembershipHrsContactName As String Implements IUserDefinedMelsalinProject.MembershipHrsContactName
			Get 
				Return CType(Getter("MembershipHrsContactName"),String)
			End Get
			Set 
				Setter("MembershipHrsContactName", Value)
			End Set
		End Property
		Public Overridable Property PrimaryStaff As String Implements IUserDefinedMelsalinProject.PrimaryStaff
			Get 
				Return CType(Getter("PrimaryStaff"),String)
			End Get
			Set 
				Setter("PrimaryStaff", Value)
			End Set
		End Property
		''' <summary>
		''' WorkDescription is a code object, not free text; WorkDescriptionString is its text view.
		''' </summary>
		Public Overridable Property WorkDescription As ICode Implements IUserDefinedMelsalinProject.WorkDescription
			Get 
				Return CType(Getter("WorkDescription"),ICode)
			End Get
			Set 
				Setter("WorkDescription", Value)
			End Set
		End Property
		Public Overridable Property WorkDescriptionString As String Implements IUserDefinedMelsalinProject.WorkDescriptionString
			Get 
                ' A missing work description returns "" so callers get a string in both cases.
                Dim value As ICode = Getter("WorkDescription")
                If (value Is Nothing) Then
                    Return String.Empty
                Else 
                    Return value.Code
                End If
				
			End Get
			Set
                ' The text is resolved through List on the current WorkDescription object and
                ' stored via the typed setter under the "WorkDescription" key.
                WorkDescription = WorkDescription.List(value).ToCodeObject
			End Set
		End Property 

		''' <summary>
		''' This is the last scalar field. The properties after it return related collections rather
		''' than values.
		''' </summary>
		Public Overridable Property ThresholdMsgDate As Date Implements IUserDefinedMelsalinProject.ThresholdMsgDate
			Get 
				Return CType(Getter("ThresholdMsgDate"),Date)
			End Get
			Set 
				Setter("ThresholdMsgDate", Value)
			End Set
		End Property

	''' <summary>
	''' BindableAttribute(True) marks the collection as a binding target for data-binding tools.
	''' Each child collection is fetched from the base by name and cast to its interface, with no
	''' setter, so the reference cannot be replaced through this class.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedInvestigationProjects As IUserDefinedSvcInvestigationes
			Get
				' The key and the cast type differ in naming from the other children; the string
				' must match the name the base uses for this relation.
				Return CType(Getter("UserDefinedInvestigationProjects"),IUserDefinedSvcInvestigationes)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectLinkedProjects As IUserDefinedMelsalinProjectLinkedProjects
			Get
				' Read-only: callers work on the returned collection itself, since no setter
				' exists to swap it.
				Return CType(Getter("UserDefinedMelsalinProjectLinkedProjects"),IUserDefinedMelsalinProjectLinkedProjects)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectNotes As IUserDefinedMelsalinProjectNotes
			Get
				' The same name-keyed fetch and cast as the other child collections.
				Return CType(Getter("UserDefinedMelsalinProjectNotes"),IUserDefinedMelsalinProjectNotes)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectRateCodes As IUserDefinedMelsalinProjectRateCodes
			Get
				' The cast targets the collection interface, so a stored object of another type
				' fails at this conversion.
				Return CType(Getter("UserDefinedMelsalinProjectRateCodes"),IUserDefinedMelsalinProjectRateCodes)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectServices As IUserDefinedMelsalinProjectServices
			Get
				' A child collection fetched under its own name; this class adds no filtering or
				' ordering.
				Return CType(Getter("UserDefinedMelsalinProjectServices"),IUserDefinedMelsalinProjectServices)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectStaffs As IUserDefinedMelsalinProjectStaffs
			Get
				' Like every relation here, it is reached only through Getter, so whatever the
				' base does when first asked for the name applies.
				Return CType(Getter("UserDefinedMelsalinProjectStaffs"),IUserDefinedMelsalinProjectStaffs)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectTimeSlips As IUserDefinedMelsalinProjectTimeSlips
			Get
				' Returns the time-slip collection as stored, cast to its interface.
				Return CType(Getter("UserDefinedMelsalinProjectTimeSlips"),IUserDefinedMelsalinProjectTimeSlips)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedMelsalinProjectWorks As IUserDefinedMelsalinProjectWorks
			Get
				' Same pattern: the key string and the property name match.
				Return CType(Getter("UserDefinedMelsalinProjectWorks"),IUserDefinedMelsalinProjectWorks)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedObnoraViewProjectinfos As IUserDefinedObnoraViewProjectinfos
			Get
				' Unlike the project-prefixed children, this uses a view-named key; it is still
				' read through Getter and cast.
				Return CType(Getter("UserDefinedObnoraViewProjectinfos"),IUserDefinedObnoraViewProjectinfos)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedObnoraViewMelsalinOrdersbyprojects As IUserDefinedObnoraViewMelsalinOrdersbyprojects
			Get
				' Another view-named relation, exposed read-only and bindable.
				Return CType(Getter("UserDefinedObnoraViewMelsalinOrdersbyprojects"),IUserDefinedObnoraViewMelsalinOrdersbyprojects)
			End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
	Public Overridable ReadOnly Property UserDefinedObnoraViewMelsalinProjectusertimes As IUserDefinedObnoraViewMelsalinProjectusertimes
			Get
				' The last relation, fetched by name and cast like the others.
				Return CType(Getter("UserDefinedObnoraViewMelsalinProjectusertimes"),IUserDefinedObnoraViewMelsalinProjectusertimes)
			End Get
	End Property
	End Class
End Namespace

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Imports Generated = CALNENIX.API.Generated
Imports Base = CALNENIX.API.Base
Imports Filters = CALNENIX.API.Base
Imports Core = CALNENIX.API.Core
Imports [Shared] = CALNENIX.Shared
Imports MiscellaneousInfo = CALNENIX.Shared

Namespace CustomerInfo
	
	''' <summary>Control Class for Customer Volunteers.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteers.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteers
		Inherits Generated.CustomerInfo.CustomerVolunteers

		''' <summary>
		''' Declaring any constructor removes Visual Basic's implicit parameterless one. This
		''' explicit form is what keeps New CustomerVolunteers() available to callers.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub


		''' <summary>
		''' Initializes a new instance of the CustomerVolunteers class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
		''' <param name="OrgId">Organization id to use when creating your object</param>
		''' <param name="OrgUnitId">Org. Unit id to use when creating your object</param>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			' Constructors are not inherited, so each base overload this list should offer has to
			' be declared again here. OrgId and OrgUnitId are passed on unchanged, with no check
			' here for Nothing or empty values.
			MyBase.New(OrgId, OrgUnitId)
		End sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteers class.
		''' </summary>
		''' <param name="Name">Name to use when creating your object</param>
		''' <remarks>
		''' The constructor is public so that it can be called directly.
		''' </remarks>
    ''' <param name="ParentObject">Parent of the volunteer list.</param>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			' Name and ParentObject are forwarded as given. This layer does not check for a
			' Nothing parent.
			MyBase.New(Name, ParentObject)
		End sub

		''' <summary>Initializes a new instance of the CustomerVolunteers class. This method 
		''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Base constructors are not inherited, so this class needs its own (SerializationInfo,
			' StreamingContext) constructor. Custom deserialization looks for that signature on
			' the concrete type being rebuilt, and removing it breaks deserialization of this
			' class.
			MyBase.New(info, context)
		End Sub

		''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
		''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
		''' object.</remarks>
		Protected Overrides Sub InitializeSchema()
			' Base setup runs first, so the GroupBy value set below is the last write to
			' DatabaseObjectType. Reversing the order would let base initialization replace it.
			MyBase.InitializeSchema()

			Dim _Schema As Core.ISchema

			' The local variable only shortens the reference. The setting has to land on the
			' schema object that this instance reads through Me.Schema.
			_Schema = Me.Schema

			' GroupBy keeps this list from being saved as an object of its own, as the remarks
			' above state. Any other value drops that exclusion.
			_Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
		End Sub

		
	End Class


	''' <summary>Data Class for Customer Volunteers.</summary>
	''' <remarks>Data Class for Customer Volunteers.</remarks>
	<Serializable()> _
	Public Class CustomerVolunteer
    Inherits Base.CustomerInfo.CustomerVolunteer

		''' <summary>
		''' This explicit no-argument constructor is needed because the other overloads would
		''' otherwise remove the implicit default one.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteer class.
		''' </summary>
		''' <remarks>
		''' The constructor is public so that it can be called directly. The constructor 
		''' calls the data bases object's constructor.
		''' </remarks>
    ''' <param name="Container">Container for this object instance. (Passed to parent.)</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      ' Container is the collection that holds this volunteer record. It is handed to the base
      ' unchanged and is not checked for Nothing here.
      MyBase.New(Container)
    End Sub
		
    ''' <summary>Initializes a new instance of the CustomerVolunteer class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.)</param>
    ''' <param name="Row">Data row to initialize the object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      ' Row supplies the record's values. Nothing at this level checks the row's columns against
      ' the schema.
      MyBase.New(Container, Row)
    End Sub
    
    ''' <summary>
    ''' Initializes a new instance of the CustomerVolunteer class.
    ''' </summary>
    ''' <remarks>
    ''' The constructor is public so that it can be called directly. The constructor 
    ''' calls the data bases object's constructor.
    ''' </remarks>
    ''' <param name="Schema">Schema for this object instance. (Passed to parent.)</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      ' This form takes a schema alone, so no container is passed at this level.
      MyBase.New(Schema)
    End Sub
  
    ''' <summary>Initializes a new instance of the CustomerVolunteer class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Deserialization of this Serializable type needs this constructor, because the base
      ' constructor with the same signature is not inherited.
      MyBase.New(info, context)
    End Sub
  End Class

	''' <summary>Control Class for Customer Volunteer Evaluations.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteer Evaluations.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerEvaluations
		Inherits Generated.CustomerInfo.CustomerVolunteerEvaluations

    ''' <summary>
    ''' Initializes a new instance of the CustomerVolunteerEvaluations class.
    ''' </summary>
    ''' <remarks>
    ''' The constructor is  public so that it can be called directly.
    ''' </remarks>
    Public Sub New()
      ' Every overload in this list class exists only to reach the matching base constructor.
      ' Adding logic here would run before any of the base setup.
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the CustomerVolunteerEvaluations class.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      ' OrgId and OrgUnitId are forwarded unchanged.
      MyBase.New(OrgId, OrgUnitId)
    End sub

		''' <summary>
    ''' Initializes a new instance of the CustomerVolunteerEvaluations class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerEvaluations class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Keep this in step with the base signature. Deserialization looks for this exact parameter
      ' list on the concrete class.
      MyBase.New(info, context)
    End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' This call must come before the GroupBy assignment, otherwise base initialization could
      ' replace that value.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The evaluations list is only a grouping and is never saved as its own object.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer Evaluations.</summary>
	''' <remarks>Data Class for Customer Volunteer Evaluations.</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerEvaluation
    Inherits Base.CustomerInfo.CustomerVolunteerEvaluation

		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerEvaluation class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      ' The owning collection is passed to the base as given.
      MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerEvaluation class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerEvaluation class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub
    
    ''' <summary>Initializes a new instance of the CustomerVolunteerEvaluation class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' This constructor is required to rebuild a CustomerVolunteerEvaluation from serialized
		 ' data, since constructors are not inherited.
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Customer Volunteer Interests.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteer Interests.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerInterests
		Inherits Generated.CustomerInfo.CustomerVolunteerInterests

		''' <summary>
		''' This explicit parameterless constructor is needed because the declared overloads
		''' suppress the implicit one.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerInterests class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		 MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerInterests class.
		''' </summary>
    ''' <param name="Name">Name given to object instance. (Passed to parent)</param>
    ''' <param name="ParentObject">ParentObject for this object instance. (Passed to parent.)</param>
		''' <remarks>
		''' The constructor is public so that it can be called directly.
		''' </remarks>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			' Name and ParentObject go to the base unchanged. No validation happens at this layer.
			MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerInterests class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' Deserialization of CustomerVolunteerInterests depends on this signature being declared
		 ' on the class itself.
		 MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Base schema setup runs first, and the GroupBy override follows so that it is the value
      ' that stays.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' Marks the interests list as a grouping that is never saved itself.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer Interests.</summary>
	''' <remarks>Data Class for Customer Volunteer Interests.</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerInterest
    Inherits Generated.CustomerInfo.CustomerVolunteerInterest

		Public Sub New()
		 MyBase.New()
		End Sub
	
		''' <summary>Initializes a new instance of the CustomerVolunteerInterest class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerInterest class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      ' Row provides the interest record's values. It is forwarded without checks.
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerInterest class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerInterest class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' This constructor must remain for the serialization runtime to rebuild this class.
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Customer Volunteer Job Assignments.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteer Job Assignments.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerJobAssignments
    Inherits Generated.CustomerInfo.CustomerVolunteerJobAssignments

		Public Sub New()
		MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerJobAssignments class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
     ' OrgId and OrgUnitId pass straight through. Any required-value checks belong to the base,
     ' not here.
     MyBase.New(OrgId, OrgUnitId)
    End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerJobAssignments class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		 MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobAssignments class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' Deserialization needs this signature declared on CustomerVolunteerJobAssignments, since
		 ' constructors are not inherited.
		 MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Runs before the GroupBy assignment so that base initialization cannot overwrite it
      ' afterwards.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The job assignments list groups the assignment records and is not saved as an object of
      ' its own.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer Job Assignments.</summary>
	''' <remarks>Data Class for Customer Volunteer Job Assignments.</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerJobAssignment
    Inherits Base.CustomerInfo.CustomerVolunteerJobAssignment

		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerJobAssignment class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerJobAssignment class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      ' The container and row are both passed through unchanged. The row is not compared with the
      ' schema here.
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobAssignment class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobAssignment class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Virtual List of Job Assignments. grouped by sub 
  ''' activities.</summary>
	''' <remarks>
	''' Control Class for Virtual List of Job Assignments. This is a groupby object.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerJobHoursWorkedList
    Inherits Generated.CustomerInfo.CustomerVolunteerJobHoursWorkedList

		''' <summary>
		''' This list groups hours-worked records, per the summary above. Like the other lists, it
		''' holds records but is not saved itself.
		''' </summary>
		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerJobHoursWorkedList class.
		''' </summary>
    ''' <param name="OrgId">Organization id.</param>
    ''' <param name="OrgUnitId">OrgUnit id.</param>
		''' <remarks>The constructor is  public so that it can be called directly.</remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		 ' The organization and org unit ids are forwarded as given.
		 MyBase.New(OrgId, OrgUnitId)
		End Sub
	
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerJobHoursWorkedList class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		 MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobHoursWorkedList class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Base initialization first, then the GroupBy override. Swapping the two would expose the
      ' override to being reset.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' GroupBy is what makes this list a grouping that is never saved on its own.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer Job Hours Worked.</summary>
	''' <remarks>Data Class for Customer Volunteer Job Hours Worked.</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerJobHoursWorked
    Inherits Generated.CustomerInfo.CustomerVolunteerJobHoursWorked

		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerJobHoursWorked class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
     MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerJobHoursWorked class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
     ' Row supplies the hours-worked values. It is passed on unchanged.
     MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobHoursWorked class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
     MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerJobHoursWorked class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' This constructor is required for deserialization of this Serializable class.
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Volunteer QualifActivities (Accomplishments).</summary>
	''' <remarks>
	''' Control Class for Volunteer QualifActivities (Accomplishments).
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerQualifActivities
    Inherits Generated.CustomerInfo.CustomerVolunteerQualifActivities

		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerQualifActivities class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		' OrgId and OrgUnitId are forwarded unchanged, with no check here for empty values.
		MyBase.New(OrgId, OrgUnitId)
	  End Sub
	
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerQualifActivities class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		 MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerQualifActivities class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' Keep this constructor, because deserialization finds it on this concrete class and not
		 ' on the base.
		 MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Base setup must come before the GroupBy assignment below.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The qualifying activities list is a grouping and is never saved itself.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Volunteer QualifActivities (Accomplishments).</summary>
	''' <remarks>Data Class for Volunteer QualifActivities (Accomplishments).</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerQualifActivity
    Inherits Base.CustomerInfo.CustomerVolunteerQualifActivity

		Public Sub New()
		  MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerQualifActivity class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerQualifActivity class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      ' The row's values go to the base as given.
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerQualifActivity class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerQualifActivity class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Customer Volunteer Reference.</summary>
  ''' <remarks>
  ''' Control Class for Customer Volunteer Reference.
  ''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerReferences
		Inherits Generated.CustomerInfo.CustomerVolunteerReferences

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerReferences class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		 ' Ids are passed straight to the base constructor.
		 MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerReferences class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		 MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerReferences class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' Deserialization of CustomerVolunteerReferences depends on this signature being declared
		 ' here.
		 MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Runs first so that the GroupBy value set afterwards is not replaced.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' Marks the references list as a grouping that is never saved as its own object.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer Reference.</summary>
  ''' <remarks>Data Class for Customer Volunteer Reference.</remarks>
	<Serializable()> _
	Public Class CustomerVolunteerReference
    Inherits Base.CustomerInfo.CustomerVolunteerReference

		Public Sub New()
		 MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerReference class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
     MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerReference class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
     ' Row provides the reference record's values. It is forwarded without checks.
     MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerReference class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
     MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerReference class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Customer Volunteer ServiceHistories.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteer ServiceHistories.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerServiceHistories
		Inherits Base.CustomerInfo.CustomerVolunteerServiceHistories

		''' <summary>
		''' This list derives from the Base layer rather than Generated. InitializeSchema below
		''' still calls that base first and then sets GroupBy.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerServiceHistories class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
    ''' </remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			' OrgId and OrgUnitId are forwarded unchanged.
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerServiceHistories class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerServiceHistories class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Needed for deserialization, since the base constructor with this signature is not
			' inherited.
			MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' Base setup first, so the GroupBy assignment is the last write to the schema type.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The service history list is a grouping and is never saved itself.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class


	''' <summary>Data Class for Customer Volunteer ServiceHistory.</summary>
	''' <remarks>Data Class for Customer Volunteer ServiceHistory.</remarks>
	<Serializable()> _
	Public Class CustomerVolunteerServiceHistory
    Inherits Base.CustomerInfo.CustomerVolunteerServiceHistory

		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerServiceHistory class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerServiceHistory class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      ' Row supplies the service history values. It is passed through unchanged.
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerServiceHistory class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerServiceHistory class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>Control Class for Customer Volunteer Skills.</summary>
	''' <remarks>
	''' Control Class for Customer Volunteer Skills.
	''' </remarks>
	<Serializable()> _
	Public Class CustomerVolunteerSkills
		Inherits Generated.CustomerInfo.CustomerVolunteerSkills

		''' <summary>
		''' The explicit parameterless constructor stays because the other overloads remove the
		''' implicit one.
		''' </summary>
		Public Sub New()
		  MyBase.New()
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerSkills class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			' The organization and org unit ids go to the base unchanged.
			MyBase.New(OrgId, OrgUnitId)
		 End Sub
		
		''' <summary>
		''' Initializes a new instance of the CustomerVolunteerSkills class.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		  MyBase.New(Name, ParentObject)
		End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerSkills class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization of CustomerVolunteerSkills requires this signature on the class
			' itself.
			MyBase.New(info, context)
		End Sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
      ' This call must precede the GroupBy assignment so that base initialization cannot replace
      ' it.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The skills list groups skill records and is not saved as its own object.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub
  End Class

  ''' <summary>Data Class for Customer Volunteer Skills.</summary>
  ''' <remarks>Data Class for Customer Volunteer Skills.</remarks>
  <Serializable()> _
  Public Class CustomerVolunteerSkill
    Inherits Generated.CustomerInfo.CustomerVolunteerSkill

		Public Sub New()
		  MyBase.New()
		End Sub
		
		''' <summary>Initializes a new instance of the CustomerVolunteerSkill class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
     MyBase.New(Container)
    End Sub

		''' <summary>Initializes a new instance of the CustomerVolunteerSkill class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    ''' <param name="Row">A DataRow to use as the data for this object.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
     ' The skill record's row is forwarded to the base as given.
     MyBase.New(Container, Row)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerSkill class.</summary>
    ''' <param name="Schema">Schema for this object instance.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
     MyBase.New(Schema)
    End Sub

    ''' <summary>Initializes a new instance of the CustomerVolunteerSkill class. This method 
    ''' is required by the .NET framework to deserialize this object.</summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		  ' This constructor must remain for the serialization runtime to rebuild
		  ' CustomerVolunteerSkill.
		  MyBase.New(info, context)
		End Sub

	End Class

End Namespace

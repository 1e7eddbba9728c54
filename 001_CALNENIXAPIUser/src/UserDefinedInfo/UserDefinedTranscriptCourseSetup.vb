Option Strict Off

Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace UserDefinedInfo
<Serializable()> _
  Public Class UserDefinedTranscriptCourseSetup
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedTranscriptCourseSetup
    #Region " Constructors "
    Sub New()
        MyBase.new()
    End Sub

    Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.new(Container, Row)
    End Sub

    Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub
        ' This constructor is required by the serialization engine
  Public Sub New(info As SerializationInfo, context As StreamingContext)
    MyBase.new(info, context)
  End Sub

    #End Region

    #Region " Properties "

    Public Overridable Property [OrganizationId]() As String Implements IUserDefinedTranscriptCourseSetup.OrganizationId
        Get
            Return CType(Getter("OrganizationId"),String)
        End Get
        Set(ByVal Value As String)
            Setter("OrganizationId", Value )
        End Set
    End Property

    Public Overridable Property [OrganizationUnitId]() As String Implements IUserDefinedTranscriptCourseSetup.OrganizationUnitId
        Get
            Return CType(Getter("OrganizationUnitId"),String)
        End Get
        Set(ByVal Value As String)
            Setter("OrganizationUnitId", Value )
        End Set
    End Property

    Public Overridable Property [CourseCode]() As String Implements IUserDefinedTranscriptCourseSetup.CourseCode
        Get
            Return CType(Getter("CourseCode"),String)
        End Get
        Set(ByVal Value As String)
            Setter("CourseCode", Value )
        End Set
    End Property

    Public Overridable Property [SetupId]() As Long Implements IUserDefinedTranscriptCourseSetup.SetupId
        Get
            Return CType(Getter("SetupId"),Long)
        End Get
        Set(ByVal Value As Long)
            Setter("SetupId", Value )
        End Set
    End Property

    Public Overridable Property [RequirementCode]() As ICode Implements IUserDefinedTranscriptCourseSetup.RequirementCode
        Get
            Return CType(Getter("RequirementCode"),ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("RequirementCode", Value )
        End Set
    End Property

    Public Overridable Property [RequirementCodeString]() As String Implements IUserDefinedTranscriptCourseSetup.RequirementCodeString
        Get
            Dim theItem As ICode
            theItem = CType(Getter("RequirementCode"), ICode)
            If Not theItem Is Nothing Then 
                Return theItem.Code
            Else 
                Return String.Empty
            End If
        End Get
        Set(ByVal Value As String)
            Me.RequirementCode = Me.RequirementCode.List(Value).ToCodeObject()
        End Set
    End Property

    Public Overridable Property [RequirementSubcode]() As ICode Implements IUserDefinedTranscriptCourseSetup.RequirementSubcode
        Get
            Return CType(Getter("RequirementSubcode"),ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("RequirementSubcode", Value )
        End Set
    End Property

    Public Overridable Property [RequirementSubcodeString]() As String Implements IUserDefinedTranscriptCourseSetup.RequirementSubcodeString
        Get
            Dim theItem As ICode
            theItem = CType(Getter("RequirementSubcode"), ICode)
            If Not theItem Is Nothing Then 
                Return theItem.Code
            Else 
                Return String.Empty
            End If
        End Get
        Set(ByVal Value As String)
            Me.RequirementSubcode = Me.RequirementSubcode.List(Value).ToCodeObject()
        End Set
    End Property

    Public Overridable Property [StartDate]() As Date Implements IUserDefinedTranscriptCourseSetup.StartDate
        Get
            Return CType(Getter("StartDate"),Date)
        End Get
        Set(ByVal Value As Date)
            Setter("StartDate", Value )
        End Set
    End Property

    Public Overridable Property [EndDate]() As Date Implements IUserDefinedTranscriptCourseSetup.EndDate
        Get
            Return CType(Getter("EndDate"),Date)
        End Get
        Set(ByVal Value As Date)
            Setter("EndDate", Value )
        End Set
    End Property

    Public Overridable Property [Comments]() As String Implements IUserDefinedTranscriptCourseSetup.Comments
        Get
            Return CType(Getter("Comments"),String)
        End Get
        Set(ByVal Value As String)
            Setter("Comments", Value )
        End Set
    End Property

    Public Overridable Property [AddedBy]() As String Implements IUserDefinedTranscriptCourseSetup.AddedBy
        Get
            Return CType(Getter("AddedBy"),String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value )
        End Set
    End Property

    Public Overridable Property [AddedOn]() As Date Implements IUserDefinedTranscriptCourseSetup.AddedOn
        Get
            Return CType(Getter("AddedOn"),Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value )
        End Set
    End Property

    Public Overridable Property [ChangedBy]() As String Implements IUserDefinedTranscriptCourseSetup.ChangedBy
        Get
            Return CType(Getter("ChangedBy"),String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value )
        End Set
    End Property

    Public Overridable Property [ChangedOn]() As Date Implements IUserDefinedTranscriptCourseSetup.ChangedOn
        Get
            Return CType(Getter("ChangedOn"),Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value )
        End Set
    End Property

    Public Overridable Property [ConcurrencyId]() As Long Implements IUserDefinedTranscriptCourseSetup.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"),Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value )
        End Set
    End Property

    Public Overridable Property [FacilityMasterCustomer]() As String Implements IUserDefinedTranscriptCourseSetup.FacilityMasterCustomer
        Get
            Return CType(Getter("FacilityMasterCustomer"),String)
        End Get
        Set(ByVal Value As String)
            Setter("FacilityMasterCustomer", Value )
        End Set
    End Property

    Public Overridable Property [FacilitySubcustomer]() As Integer Implements IUserDefinedTranscriptCourseSetup.FacilitySubcustomer
        Get
            Return CType(Getter("FacilitySubcustomer"),Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("FacilitySubcustomer", Value )
        End Set
    End Property


    #End Region 'Properties

  End Class

<Serializable()> _
  Public Class UserDefinedTranscriptCourseSetupFacilitiees
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedTranscriptCourseSetupFacilitiees

    #Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

    ' A parent organization ID organization unit ID have been passed in to refine the search. Use an alternate constructor
    ' (Not overriding New because SearchCriteria is not accesible on client (non-related
    ' collections)
  Public Sub New(OrgId As String, OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

    ' This constructor is used by related collections.
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ' This constructor is required by the serialization engine
    Public Sub New(info As SerializationInfo, context As StreamingContext)
      MyBase.new(info, context)
    End Sub

    #End Region

    #Region " CALNENIX Code Generator - Do not edit directly "
'CALNENIX Code Generator - Do not edit directly
Protected Overrides Sub InitializeClass()
  If Name.Length = 0 Then Name = "UserDefinedTranscriptCourseSetupFacilitiees"
  CALNENIXNamespace = 33
  _ListInterface = GetType(IUserDefinedTranscriptCourseSetupFacilitiees)
  _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
  _ItemInterface = GetType(IUserDefinedTranscriptCourseSetupFacilities)
  _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
End Sub

Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseSetupFacilities Implements IUserDefinedTranscriptCourseSetupFacilitiees.Item
  Get
    If nIndex >= 0 And nIndex < Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedTranscriptCourseSetupFacilities)
    Return Nothing
  End Get
End Property

Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal SetupId As Long, ByVal FacilityMasterCustomer As String, ByVal FacilitySubcustomer As Integer) Implements IUserDefinedTranscriptCourseSetupFacilitiees.Fill
  Filter.Reset()
  Filter.Add("OrganizationId", OrganizationId)
  Filter.Add("OrganizationUnitId", OrganizationUnitId)
  Filter.Add("CourseCode", CourseCode)
  Filter.Add("SetupId", CStr(SetupId))
  Filter.Add("FacilityMasterCustomer", FacilityMasterCustomer)
  Filter.Add("FacilitySubcustomer", CStr(FacilitySubcustomer))
  Fill()
End Sub

Public Overridable Overloads Function Add(ByVal Item As IUserDefinedTranscriptCourseSetupFacilities) As Integer Implements IUserDefinedTranscriptCourseSetupFacilitiees.Add
  MyBase.Add(Item)
  Return Count - 1
End Function

'CALNENIX Code Generator ignores overloaded methods commonly added by user
Public Overridable Overloads Function AddNew() As IUserDefinedTranscriptCourseSetupFacilities Implements IUserDefinedTranscriptCourseSetupFacilitiees.AddNew
  Return Item(Add(CreateNew))
End Function

Public Overloads Function CreateNew() As IUserDefinedTranscriptCourseSetupFacilities Implements IUserDefinedTranscriptCourseSetupFacilitiees.CreateNew
  Dim NewItem As IUserDefinedTranscriptCourseSetupFacilities = CType(MyBase.BaseCreateNew, IUserDefinedTranscriptCourseSetupFacilities)
  NewItem.AddedOn = System.DateTime.Now
  Return NewItem
End Function

Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedTranscriptCourseSetupFacilities) Implements IUserDefinedTranscriptCourseSetupFacilitiees.Remove
  MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
End Sub

Protected Overrides Sub InitializeSchema()

  Dim col As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
  col.Name = _ListInterface.FullName
  col.ItemCaption = "Trn Course Setup Facilities"
  col.TableName = "USR_TRN_COURSE_SETUP_FACILITIES"
  col.DatabaseObjectType = DatabaseObjectTypeEnum.Table

	Dim ChangedBy_Info As CALNENIX.API.Core.StringValuePropertyInfo 
  Dim ChangedOn_Info As CALNENIX.API.Core.DateValuePropertyInfo   
	Dim CourseCode_Info As CALNENIX.API.Core.StringValuePropertyInfo 
	Dim SetupId_Info As CALNENIX.API.Core.LongValuePropertyInfo 
  Dim UserDefinedTranscriptCourseSetupFacilitiees_Info As CALNENIX.API.Core.ListPropertyInfo 
	Dim FacilityMasterCustomer_Info As CALNENIX.API.Core.StringValuePropertyInfo 
	Dim FacilitySubcustomer_Info As CALNENIX.API.Core.IntegerValuePropertyInfo 
  Dim AddedBy_Info As CALNENIX.API.Core.StringValuePropertyInfo 
  Dim AddedOn_Info As CALNENIX.API.Core.DateValuePropertyInfo   
  Dim ConcurrencyId_Info As CALNENIX.API.Core.LongValuePropertyInfo 
	Dim OrganizationId_Info As CALNENIX.API.Core.StringValuePropertyInfo 
	Dim OrganizationUnitId_Info As CALNENIX.API.Core.StringValuePropertyInfo 

		'Initialize Property OrganizationId
		OrganizationId_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With OrganizationId_Info
				.Name = "OrganizationId"
				.ColumnName = "ORG_ID"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Org Id"
        .Description = "Org Id"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
    End With
    col.Add(OrganizationId_Info)

		'Initialize Property OrganizationUnitId
		OrganizationUnitId_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With OrganizationUnitId_Info
				.Name = "OrganizationUnitId"
				.ColumnName = "ORG_UNIT_ID"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Org Unit Id"
        .Description = "Org Unit Id"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
    End With
    col.Add(OrganizationUnitId_Info)

		'Initialize Property CourseCode
		CourseCode_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With CourseCode_Info
				.Name = "CourseCode"
				.ColumnName = "COURSE_CODE"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Course Code"
        .Description = "Course Code"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 24
    End With
    col.Add(CourseCode_Info)

		'Initialize Property SetupId
		SetupId_Info = new CALNENIX.API.Core.LongValuePropertyInfo()
    With SetupId_Info
				.Name = "SetupId"
				.ColumnName = "SETUP_ID"
				.Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Setup Id"
        .Description = "Setup Id"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = AccessModifiers.Protected
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
    End With
    col.Add(SetupId_Info)

		'Initialize Property FacilityMasterCustomer
		FacilityMasterCustomer_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With FacilityMasterCustomer_Info
				.Name = "FacilityMasterCustomer"
				.ColumnName = "FACILITY_MAST_CUST"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Facility Mast Cust"
        .Description = "Facility Mast Cust"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 5
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 12
    End With
    col.Add(FacilityMasterCustomer_Info)

		'Initialize Property FacilitySubcustomer
		FacilitySubcustomer_Info = new CALNENIX.API.Core.IntegerValuePropertyInfo()
    With FacilitySubcustomer_Info
				.Name = "FacilitySubcustomer"
				.ColumnName = "FACILITY_SUB_CUST"
				.Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Facility Sub Cust"
        .Description = "Facility Sub Cust"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 6
        .AccessModifier = AccessModifiers.Protected
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
    End With
    col.Add(FacilitySubcustomer_Info)

		'Initialize Property AddedBy
		AddedBy_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With AddedBy_Info
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Added By"
        .Description = "Added By"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 20
    End With
    col.Add(AddedBy_Info)

		'Initialize Property AddedOn
		AddedOn_Info = new CALNENIX.API.Core.DateValuePropertyInfo()
    With AddedOn_Info
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Added On"
        .Description = "Added On"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
				.DefaultValue = System.DateTime.Now
    End With
    col.Add(AddedOn_Info)

		'Initialize Property ChangedBy
		ChangedBy_Info = new CALNENIX.API.Core.StringValuePropertyInfo()
    With ChangedBy_Info
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Modified By"
        .Description = "Modified By"
				.IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
				.MaxLength = 20
    End With
    col.Add(ChangedBy_Info)

		'Initialize Property ChangedOn
		ChangedOn_Info = new CALNENIX.API.Core.DateValuePropertyInfo()
    With ChangedOn_Info
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Modified On"
        .Description = "Modified On"
				.IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
    End With
    col.Add(ChangedOn_Info)

		'Initialize Property ConcurrencyId
		ConcurrencyId_Info = new CALNENIX.API.Core.LongValuePropertyInfo()
    With ConcurrencyId_Info
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.DataValue 
				.Caption = "Concurrency Id"
        .Description = "Concurrency Id"
				.IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
    End With
    col.Add(ConcurrencyId_Info)

		'Initialize Property UserDefinedTranscriptCourseSetup
		UserDefinedTranscriptCourseSetupFacilitiees_Info = new CALNENIX.API.Core.ListPropertyInfo()
    With UserDefinedTranscriptCourseSetupFacilitiees_Info
				.Name = "UserDefinedTranscriptCourseSetup"
				.Type = GetType(IUserDefinedTranscriptCourseSetupList)
        .PropertyType = PropertyTypeEnum.Relationship
        .IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedTranscriptCourseSetupList)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("OrganizationId","OrganizationId",True,ValuePropogationFlags.IsForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("OrganizationUnitId","OrganizationUnitId",True,ValuePropogationFlags.IsForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("CourseCode","CourseCode",True,ValuePropogationFlags.IsForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("SetupId","SetupId",True,ValuePropogationFlags.IsForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("FacilityMasterCustomer","FacilityMasterCustomer",True,ValuePropogationFlags.IsForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("FacilitySubcustomer","FacilitySubcustomer",True,ValuePropogationFlags.IsForeignKey))
          .Relationship.RelationshipType = RelationshipTypeEnum.IsChildOf
        .AccessModifier = AccessModifiers.Protected
    End With
    col.Add(UserDefinedTranscriptCourseSetupFacilitiees_Info)

    Schemas.Add(col)

End Sub


    #End Region

  #Region " Code-split class support "
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
        Dim created As Type
        created = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedTranscriptCourseSetupFacilities))
        'try to call the partial class shared method first
        Dim mi As MethodInfo = created.GetMethod("PropertyDescriptors", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.FlattenHierarchy)
        If (mi Is Nothing) Then
            Return TypeDescriptor.GetProperties(created)
        Else
            Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function
    #End Region


  End Class

End Namespace

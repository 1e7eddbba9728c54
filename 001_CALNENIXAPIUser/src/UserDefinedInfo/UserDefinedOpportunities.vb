' Defines a typed, serializable collection of opportunity records stored in the USR_OPPORTUNITY
' table, built on the core business-object collection. InitializeClass records the list and item
' interfaces and resolves their concrete types through Global.App. InitializeSchema then uses the
' list interface to name a schema that maps each property to a column, marks a three-part key of
' MasterCustomerId, SubcustomerId and OpportunityId, and links nine child lists to that key.
' Callers load one opportunity with Fill, which turns the key values into filter entries before
' the inherited Fill runs. Callers build new rows with AddNew, which chains CreateNew, Add and
' Item. A shared PropertyDescriptors method exposes the property descriptors of the resolved item
' type.
Option Strict Off
Option Explicit On

Imports CALNENIX.API.Core
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
   ''' <summary>
   ''' Serializable pairs with the SerializationInfo constructor below. The class declares no fields
   ''' of its own, so whatever is serialized is what the base collection holds.
   ''' </summary>
   <Serializable()> _
  Public Class UserDefinedOpportunities
   Inherits CALNENIX.API.Core.BusinessObjectCollection
   Implements IUserDefinedOpportunities


   ''' <summary>
   ''' Parameterless constructor. It and the three overloads below forward straight to the matching
   ''' base constructors and add nothing, so all type-specific setup in this class lives in the
   ''' InitializeClass and InitializeSchema overrides.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub
   ''' <summary>
   ''' Passes OrgId and OrgUnitId, in that order and unchanged, to the base constructor.
   ''' </summary>
   Public Sub New(ByVal OrgId As String, _
      ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
   End Sub
   ''' <summary>
   ''' Builds the collection under a given Name and parent object. If Name arrives empty,
   ''' InitializeClass substitutes UserDefinedOpportunities when it runs.
   ''' </summary>
   Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
   End Sub

   ''' <summary>
   ''' Deserialization constructor for rebuilding the collection from a SerializationInfo. All
   ''' restoring is left to the base class, since this class adds no state of its own.
   ''' </summary>
   Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
   End Sub


   ''' <summary>
   ''' Fills in identity and type metadata. The concrete list and item classes are whatever
   ''' Global.App.GetAPITypeForInterface maps the two interfaces to, so the resolved list type is
   ''' not necessarily this class itself.
   ''' </summary>
   Protected Overrides Sub InitializeClass()
      ' Only supplies a default. A non-empty Name passed through the Name/ParentObject constructor
      ' is kept as given.
      If Name.Length = 0 Then
         Name = "UserDefinedOpportunities"
      End If
      ' This number is assigned here and is not read anywhere else in this class.
      CALNENIXNamespace = 33
      ' The list interface is stored before its type is resolved, because the lookup on the next
      ' line takes it as input. InitializeSchema also reads it later for the schema name.
      _ListInterface = GetType(IUserDefinedOpportunities)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      ' The item interface drives both the _ItemType lookup here and the same registry lookup in
      ' PropertyDescriptors, so the two resolve to the same item class.
      _ItemInterface = GetType(IUserDefinedOpportunity)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
   End Sub

   ''' <summary>
   ''' Typed, bounds-checked indexer: an index outside 0 to Count - 1 yields Nothing instead of an
   ''' exception. With three items, Item(2) returns the third item, while Item(3) and Item(-1) both
   ''' return Nothing, so callers must test the result.
   ''' </summary>
   Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunity Implements IUserDefinedOpportunities.Item
      Get
         If nIndex >= 0 And nIndex < (Me.Items.Count) Then
            ' Reads through MyBase.Item so this property does not call itself, then casts the
            ' stored object to the item interface.
            Return CType(MyBase.Item(nIndex), IUserDefinedOpportunity)
         Else
            Return Nothing
         End If
      End Get
   End Property

   ''' <summary>
   ''' Loads the opportunity identified by the full three-part key. The filter names match the Name
   ''' values of the three key entries in InitializeSchema, which carry KeyPosition 1, 2 and 3.
   ''' </summary>
   Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
      ByVal SubcustomerId As Integer, _
      ByVal OpportunityId As Long) Implements IUserDefinedOpportunities.Fill

      ' Clearing first keeps filter entries from any earlier Fill on this collection out of the
      ' new load.
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      Filter.Add("SubcustomerId", SubcustomerId)
      Filter.Add("OpportunityId", OpportunityId)
      ' Calls the parameterless inherited Fill, which runs with the three filter entries now in
      ' place.
      Fill()
   End Sub
   ''' <summary>
   ''' Returns the new item's index, computed as Count - 1 after the base Add. With two items
   ''' already present, adding a third makes Count 3 and returns 2. That value is the item's
   ''' position only when the base Add appends at the end, and AddNew relies on it.
   ''' </summary>
   Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOpportunity) As Integer Implements IUserDefinedOpportunities.Add
      MyBase.Add(Item)
      Return Count - 1
   End Function
   ''' <summary>
   ''' Creates, appends and returns a new opportunity in one call. CreateNew builds and stamps the
   ''' item, Add appends it and yields its index, and Item reads it back through the bounds-checked
   ''' indexer. On an empty collection, Add returns 0 and the result is Item(0).
   ''' </summary>
   Public Overridable Overloads Function AddNew() As IUserDefinedOpportunity Implements IUserDefinedOpportunities.AddNew
      Return Item(Add(CreateNew))
   End Function
   ''' <summary>
   ''' Unlike AddNew, this returns an item that is not yet in the collection; pass it to Add to keep
   ''' it. The CType throws if BaseCreateNew returns an object that does not implement
   ''' IUserDefinedOpportunity.
   ''' </summary>
   Public Overloads Function CreateNew() As IUserDefinedOpportunity Implements IUserDefinedOpportunities.CreateNew
      Dim oItem As IUserDefinedOpportunity = CType(BaseCreateNew(), IUserDefinedOpportunity)
      ' Each call reads the clock anew, so two items created a second apart carry AddedOn values a
      ' second apart.
      oItem.AddedOn = System.DateTime.Now
      Return oItem
   End Function
   ''' <summary>
   ''' Typed wrapper over the base Remove. What happens for an item that is not in the collection is
   ''' decided by the base class.
   ''' </summary>
   Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOpportunity) Implements IUserDefinedOpportunities.Remove
      MyBase.Remove(Item)
   End Sub
    ''' <summary>
    ''' Builds this collection's one schema: one entry per USR_OPPORTUNITY column, followed by the
    ''' child-list entries, with the schema handed to Schemas only after every entry is added.
    ''' KeyPosition 1 to 3 marks the composite key, and 0 marks every other column.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim oSchema As ISchema = New CALNENIX.API.Core.Schema
        ' Named after the list interface's full name, which is why InitializeClass must have set
        ' _ListInterface before this runs; otherwise FullName would be read on Nothing.
        oSchema.Name = _ListInterface.FullName
        oSchema.ItemCaption = "Opportunity"
        oSchema.TableName = "USR_OPPORTUNITY"
        ' Together with TableName, this marks the source as a table rather than another kind of
        ' database object.
        oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

        ' Leading key part: a required, non-Unicode string of at most 12 characters. Fill filters
        ' on it, and every child list copies it from the parent.
        Dim oMasterCustomerId As New CALNENIX.API.Core.StringValuePropertyInfo
        With oMasterCustomerId
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            ' PropertyType separates the three kinds of entry in this schema: Value for plain
            ' columns, Code for AppCode and AppSubcode lookups, and List for the child collections
            ' at the end.
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            ' IsValueType is True on every column entry and False on every list entry below.
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            ' Every entry in this schema, columns and lists alike, uses the Open access modifier.
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 12
        End With
        oSchema.Add(oMasterCustomerId)
        ' Second key part: an Int32 limited to 0 through 999, with a default of 0.
        Dim oSubcustomerId As New CALNENIX.API.Core.IntegerValuePropertyInfo
        With oSubcustomerId
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With
        oSchema.Add(oSubcustomerId)
        ' Third key part, and the only entry marked IsAutoNumbered. Its range runs from 0 to
        ' 999999999999, a twelve-digit ceiling well inside Int64.
        Dim oOpportunityId As New CALNENIX.API.Core.LongValuePropertyInfo
        With oOpportunityId
            .Name = "OpportunityId"
            .ColumnName = "OPPORTUNITY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Id"
            .Description = "Opportunity Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .IsAutoNumbered = True
            ' The CType calls make DefaultValue, MinValue and MaxValue Int64 values to match
            ' .Type; a bare 0 would otherwise be an Int32. The twelve-digit literal is already a
            ' Long on its own.
            .DefaultValue = CType(0, System.Int64)
            .MinValue = CType(0, System.Int64)
            .MaxValue = CType(999999999999, System.Int64)
        End With
        oSchema.Add(oOpportunityId)
        ' Required audit string of up to 20 characters. This entry gives it no default.
        Dim oAddedBy As New CALNENIX.API.Core.StringValuePropertyInfo
        With oAddedBy
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 20
        End With
        oSchema.Add(oAddedBy)
        ' Required date column. CreateNew also sets this property on every item it builds,
        ' replacing the schema default.
        Dim oAddedOn As New CALNENIX.API.Core.DateValuePropertyInfo
        With oAddedOn
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            ' DateTime.Now is read once, at the moment this schema is built, so CreateNew sets
            ' AddedOn to the time each row is created.
            .DefaultValue = CType(System.DateTime.Now, System.DateTime)
        End With
        oSchema.Add(oAddedOn)
        ' Optional counterpart of AddedBy with the same 20-character limit. Its date pair,
        ' ChangedOn, is entered after OpportunityType rather than next to it.
        Dim oChangedBy As New CALNENIX.API.Core.StringValuePropertyInfo
        With oChangedBy
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 20
        End With
        oSchema.Add(oChangedBy)
        ' Code entries are typed as AppCode and carry a Subsystem/Type parameter pair. Every code
        ' entry here uses Subsystem USR, and the Type string selects which set of codes applies.
        Dim oOpportunityType As New CALNENIX.API.Core.CodePropertyInfo
        With oOpportunityType
            .Name = "OpportunityType"
            .ColumnName = "OPPORTUNITY_TYPE"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Opportunity Type"
            .Description = "Opportunity Type"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPPORTUNITY TYPE"))
        End With
        oSchema.Add(oOpportunityType)
        ' Optional date with no default, unlike AddedOn, which is both required and defaulted.
        Dim oChangedOn As New CALNENIX.API.Core.DateValuePropertyInfo
        With oChangedOn
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oChangedOn)
        ' Required Int64 defaulting to 0, with the same 0 to 999999999999 bounds as OpportunityId.
        ' It is not part of the key.
        Dim oConcurrencyId As New CALNENIX.API.Core.LongValuePropertyInfo
        With oConcurrencyId
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = CType(0, System.Int64)
            .MinValue = CType(0, System.Int64)
            .MaxValue = CType(999999999999, System.Int64)
        End With
        oSchema.Add(oConcurrencyId)
        ' Separate from the Status entry further down: this one uses Type OPPORTUNITY STATUS, that
        ' one OPP STATUS, so the two draw on different code sets.
        Dim oOpportunityStatus As New CALNENIX.API.Core.CodePropertyInfo
        With oOpportunityStatus
            .Name = "OpportunityStatus"
            .ColumnName = "OPPORTUNITY_STATUS"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Opportunity Status"
            .Description = "Opportunity Status"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPPORTUNITY STATUS"))
        End With
        oSchema.Add(oOpportunityStatus)
        ' One of the required non-key columns. Its 8000-character cap is shared by ReferredByName,
        ' OpportunityCode and ProspectName.
        Dim oDescription As New CALNENIX.API.Core.StringValuePropertyInfo
        With oDescription
            .Name = "Description"
            .ColumnName = "DESCRIPTION"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Description"
            .Description = "Description"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 8000
        End With
        oSchema.Add(oDescription)
        ' Distinct from AddedOn: this maps to DATE_ADDED while AddedOn maps to ADDDATE, and
        ' CreateNew stamps only AddedOn.
        Dim oDateAdded As New CALNENIX.API.Core.DateValuePropertyInfo
        With oDateAdded
            .Name = "DateAdded"
            .ColumnName = "DATE_ADDED"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Date Added"
            .Description = "Date Added"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oDateAdded)
        ' Optional code with its own Type string under the USR subsystem.
        Dim oLeadSource As New CALNENIX.API.Core.CodePropertyInfo
        With oLeadSource
            .Name = "LeadSource"
            .ColumnName = "LEAD_SOURCE"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Lead Source"
            .Description = "Lead Source"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPPORTUNITY LEAD SOURCE"))
        End With
        oSchema.Add(oLeadSource)
        ' Optional date with no default. CloseDate below has the same shape.
        Dim oOpportunityDate As New CALNENIX.API.Core.DateValuePropertyInfo
        With oOpportunityDate
            .Name = "OpportunityDate"
            .ColumnName = "OPPORTUNITY_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Date"
            .Description = "Opportunity Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oOpportunityDate)
        Dim oCloseDate As New CALNENIX.API.Core.DateValuePropertyInfo
        With oCloseDate
            .Name = "CloseDate"
            .ColumnName = "CLOSE_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Close Date"
            .Description = "Close Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oCloseDate)
        ' Held as a code, not a number, so it carries no minimum or maximum like the revenue
        ' entries do.
        Dim oProbability As New CALNENIX.API.Core.CodePropertyInfo
        With oProbability
            .Name = "Probability"
            .ColumnName = "PROBABILITY"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Probability"
            .Description = "Probability"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPPORTUNITY AREA"))
        End With
        oSchema.Add(oProbability)
        ' Stored as a string of at most 6 characters rather than a numeric type, so no range check
        ' applies. A value such as 250000 fits, while 1250000, at seven characters, does not.
        Dim oProjectBudget As New CALNENIX.API.Core.StringValuePropertyInfo
        With oProjectBudget
            .Name = "ProjectBudget"
            .ColumnName = "PROJECT_BUDGET"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Project Budget"
            .Description = "Project Budget"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 6
        End With
        oSchema.Add(oProjectBudget)
        ' Optional referrer name with the 8000-character cap.
        Dim oReferredByName As New CALNENIX.API.Core.StringValuePropertyInfo
        With oReferredByName
            .Name = "ReferredByName"
            .ColumnName = "REFERRED_BY_NAME"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Name"
            .Description = "Referred By Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 8000
        End With
        oSchema.Add(oReferredByName)
        ' ReferredByMid and ReferredBySid copy the shape of the first two key parts: a
        ' 12-character string and an Int32 from 0 to 999 defaulting to 0.
        Dim oReferredByMid As New CALNENIX.API.Core.StringValuePropertyInfo
        With oReferredByMid
            .Name = "ReferredByMid"
            .ColumnName = "REFERRED_BY_MID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Mid"
            .Description = "Referred By Mid"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 12
        End With
        oSchema.Add(oReferredByMid)
        ' Same 0 to 999 range and 0 default as SubcustomerId, but optional.
        Dim oReferredBySid As New CALNENIX.API.Core.IntegerValuePropertyInfo
        With oReferredBySid
            .Name = "ReferredBySid"
            .ColumnName = "REFERRED_BY_SID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Sid"
            .Description = "Referred By Sid"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With
        oSchema.Add(oReferredBySid)
        ' Optional code. No code in this class links it to NextStepUpdateDate, which is an
        ' ordinary optional date.
        Dim oNextStep As New CALNENIX.API.Core.CodePropertyInfo
        With oNextStep
            .Name = "NextStep"
            .ColumnName = "NEXT_STEP"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Next Step"
            .Description = "Next Step"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPPORTUNITY NEXT STEP"))
        End With
        oSchema.Add(oNextStep)
        Dim oNextStepUpdateDate As New CALNENIX.API.Core.DateValuePropertyInfo
        With oNextStepUpdateDate
            .Name = "NextStepUpdateDate"
            .ColumnName = "NEXT_STEP_UPDATE_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Next Step Update Date"
            .Description = "Next Step Update Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oNextStepUpdateDate)
        ' Required string up to 8000 characters. Besides the key, it is the only parent value
        ' copied into the activity and task view lists below.
        Dim oOpportunityCode As New CALNENIX.API.Core.StringValuePropertyInfo
        With oOpportunityCode
            .Name = "OpportunityCode"
            .ColumnName = "OPPORTUNITY_CODE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Code"
            .Description = "Opportunity Code"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 8000
        End With
        oSchema.Add(oOpportunityCode)
        ' Optional code using Type OPP STATUS, distinct from OpportunityStatus above.
        Dim oStatus As New CALNENIX.API.Core.CodePropertyInfo
        With oStatus
            .Name = "Status"
            .ColumnName = "STATUS"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Status"
            .Description = "Status"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPP STATUS"))
        End With
        oSchema.Add(oStatus)
        ' Optional code drawing on Type OPP REASON.
        Dim oReason As New CALNENIX.API.Core.CodePropertyInfo
        With oReason
            .Name = "Reason"
            .ColumnName = "REASON"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Reason"
            .Description = "Reason"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPP REASON"))
        End With
        oSchema.Add(oReason)
        ' Optional code drawing on Type OPP PHASES.
        Dim oPhases As New CALNENIX.API.Core.CodePropertyInfo
        With oPhases
            .Name = "Phases"
            .ColumnName = "PHASES"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Phases"
            .Description = "Phases"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPP PHASES"))
        End With
        oSchema.Add(oPhases)
        ' The only Boolean entry in the schema, defaulting to False.
        Dim oFollowUp As New CALNENIX.API.Core.BooleanValuePropertyInfo
        With oFollowUp
            .Name = "FollowUp"
            .ColumnName = "FOLLOW_UP"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Follow Up Required"
            .Description = "Follow Up Required"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = False
        End With
        oSchema.Add(oFollowUp)
        ' Optional date with no default.
        Dim oStatusDate As New CALNENIX.API.Core.DateValuePropertyInfo
        With oStatusDate
            .Name = "StatusDate"
            .ColumnName = "STATUS_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Status Date"
            .Description = "Status Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oStatusDate)
        ' ProspectMcid and ProspectScid follow the same 12-character string and 0-to-999 integer
        ' pattern as the key and referrer pairs.
        Dim oProspectMcid As New CALNENIX.API.Core.StringValuePropertyInfo
        With oProspectMcid
            .Name = "ProspectMcid"
            .ColumnName = "PROSPECT_MCID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Prospect McId"
            .Description = "Prospect McId"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 12
        End With
        oSchema.Add(oProspectMcid)
        ' Optional Int32 from 0 to 999, defaulting to 0.
        Dim oProspectScid As New CALNENIX.API.Core.IntegerValuePropertyInfo
        With oProspectScid
            .Name = "ProspectScid"
            .ColumnName = "PROSPECT_SCID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Prospect Scid"
            .Description = "Prospect Scid"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With
        oSchema.Add(oProspectScid)
        ' Optional prospect name with the 8000-character cap.
        Dim oProspectName As New CALNENIX.API.Core.StringValuePropertyInfo
        With oProspectName
            .Name = "ProspectName"
            .ColumnName = "PROSPECT_NAME"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Prospect Name"
            .Description = "Prospect Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 8000
        End With
        oSchema.Add(oProspectName)
        ' Same 20-character limit as AddedBy and ChangedBy. SalesRepName below allows 80.
        Dim oSalesRepId As New CALNENIX.API.Core.StringValuePropertyInfo
        With oSalesRepId
            .Name = "SalesRepId"
            .ColumnName = "SALES_REP_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Sales Rep Id"
            .Description = "Sales Rep Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 20
        End With
        oSchema.Add(oSalesRepId)
        Dim oSalesRepName As New CALNENIX.API.Core.StringValuePropertyInfo
        With oSalesRepName
            .Name = "SalesRepName"
            .ColumnName = "SALES_REP_NAME"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Sales Rep Name"
            .Description = "Sales Rep Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 80
        End With
        oSchema.Add(oSalesRepName)
        ' Decimal bounded to plus or minus 9999999999999.99, which is thirteen integer digits and
        ' two decimal places, with a default of 0. The D suffix already makes the limits Decimal
        ' literals, so the CType only restates the type.
        Dim oActualRevenue As New CALNENIX.API.Core.DecimalValuePropertyInfo
        With oActualRevenue
            .Name = "ActualRevenue"
            .ColumnName = "ACTUAL_REVENUE"
            .Type = GetType(System.Decimal)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Actual Revenue"
            .Description = "Actual Revenue"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = CType(0, System.Decimal)
            .MinValue = CType(-9999999999999.99D, System.Decimal)
            .MaxValue = CType(9999999999999.99D, System.Decimal)
        End With
        oSchema.Add(oActualRevenue)
        ' Uses bounds and a default identical to ActualRevenue.
        Dim oForecastedRevenue As New CALNENIX.API.Core.DecimalValuePropertyInfo
        With oForecastedRevenue
            .Name = "ForecastedRevenue"
            .ColumnName = "FORECASTED_REVENUE"
            .Type = GetType(System.Decimal)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Forecasted Revenue"
            .Description = "Forecasted Revenue"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .DefaultValue = CType(0, System.Decimal)
            .MinValue = CType(-9999999999999.99D, System.Decimal)
            .MaxValue = CType(9999999999999.99D, System.Decimal)
        End With
        oSchema.Add(oForecastedRevenue)
        ' Optional code drawing on Type OPP PRIORITY.
        Dim oPriority As New CALNENIX.API.Core.CodePropertyInfo
        With oPriority
            .Name = "Priority"
            .ColumnName = "PRIORITY"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Priority"
            .Description = "Priority"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPP PRIORITY"))
        End With
        oSchema.Add(oPriority)
        ' Short string limited to 10 characters.
        Dim oOrderNumber As New CALNENIX.API.Core.StringValuePropertyInfo
        With oOrderNumber
            .Name = "OrderNumber"
            .ColumnName = "ORDER_NUMBER"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Order Number"
            .Description = "Order Number"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .MaxLength = 10
        End With
        oSchema.Add(oOrderNumber)
        ' The only entry with Unicode True, and the only string entry with no MaxLength set.
        Dim oComments As New CALNENIX.API.Core.StringValuePropertyInfo
        With oComments
            .Name = "Comments"
            .ColumnName = "COMMENTS"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Comments"
            .Description = "Comments"
            .IsValueType = True
            .IsRequired = False
            .Unicode = True
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oComments)
        ' Uses Type PRODUCT TYPE, which ProductSubtype below shares.
        Dim oProductType As New CALNENIX.API.Core.CodePropertyInfo
        With oProductType
            .Name = "ProductType"
            .ColumnName = "PRODUCT_TYPE"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Product Type"
            .Description = "Product Type"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PRODUCT TYPE"))
        End With
        oSchema.Add(oProductType)
        ' Typed as AppSubcode instead of AppCode, with the same Subsystem and Type as ProductType.
        ' The third parameter refers to PRODUCT_TYPE, the column ProductType maps to, and passes
        ' True as an extra argument.
        Dim oProductSubtype As New CALNENIX.API.Core.CodePropertyInfo
        With oProductSubtype
            .Name = "ProductSubtype"
            .ColumnName = "PRODUCT_SUBTYPE"
            .Type = GetType(CALNENIX.API.Core.AppSubcode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Product Subtype"
            .Description = "Product Subtype"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PRODUCT TYPE"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Code", "PRODUCT_TYPE", True))
        End With
        oSchema.Add(oProductSubtype)
        ' The Type value here is spelled with underscores, unlike the space-separated Type strings
        ' on the other code entries.
        Dim oSubmissionSource As New CALNENIX.API.Core.CodePropertyInfo
        With oSubmissionSource
            .Name = "SubmissionSource"
            .ColumnName = "SUBMISSION_SOURCE"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
            .Caption = "Submission Source"
            .Description = "Submission Source"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR"))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OPP_SUBMIT_SOURCE"))
        End With
        oSchema.Add(oSubmissionSource)
        ' List entries have no column and describe child collections. Each RelationshipPair pairs
        ' a parent property with the child property of the same name, flagged FromParent. Because
        ' all three key parts are paired, each child list is scoped to a single opportunity.
        Dim oUserDefinedOppDeliverables As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppDeliverables
            .Name = "UserDefinedOppDeliverables"
            .Type = GetType(IUserDefinedOppDeliverables)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppDeliverables)
                .MinOccurs = 0
                ' Both occurrence bounds are 0 here, as on every list entry in this schema.
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppDeliverables)
        ' Notes use the same three key pairs as deliverables.
        Dim oUserDefinedOppNotes As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppNotes
            .Name = "UserDefinedOppNotes"
            .Type = GetType(IUserDefinedOppNotes)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppNotes)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppNotes)
        ' The property and interface names are spelled Objectivees, so any lookup by name must use
        ' that exact spelling.
        Dim oUserDefinedOppObjectivees As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppObjectivees
            .Name = "UserDefinedOppObjectivees"
            .Type = GetType(IUserDefinedOppObjectivees)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppObjectivees)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppObjectivees)
        ' Relationships use the same three key pairs.
        Dim oUserDefinedOppRelationships As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppRelationships
            .Name = "UserDefinedOppRelationships"
            .Type = GetType(IUserDefinedOppRelationships)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppRelationships)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppRelationships)
        ' Teams use the same three key pairs.
        Dim oUserDefinedOppTeams As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppTeams
            .Name = "UserDefinedOppTeams"
            .Type = GetType(IUserDefinedOppTeams)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppTeams)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppTeams)
        ' Contacts use the same three key pairs.
        Dim oUserDefinedOpportunityContacts As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOpportunityContacts
            .Name = "UserDefinedOpportunityContacts"
            .Type = GetType(IUserDefinedOpportunityContacts)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOpportunityContacts)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOpportunityContacts)
        ' Adds OpportunityCode as a fourth pair, so this view list receives the parent's
        ' OpportunityCode as well as the key. The task view list below does the same.
        Dim oUserDefinedOppActivityViewList As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppActivityViewList
            .Name = "UserDefinedOppActivityViewList"
            .Type = GetType(IUserDefinedOppActivityViewList)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppActivityViewList)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityCode", "OpportunityCode", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppActivityViewList)
        ' Lists OpportunityId first and has no OpportunityCode pair, so it is tied to the parent
        ' by the three key parts only.
        Dim oUserDefinedOppAttachmentViewList As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppAttachmentViewList
            .Name = "UserDefinedOppAttachmentViewList"
            .Type = GetType(IUserDefinedOppAttachmentViewList)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppAttachmentViewList)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppAttachmentViewList)
        ' Uses the same four pairs as the activity view list, OpportunityCode included.
        Dim oUserDefinedOppTaskViewList As New CALNENIX.API.Core.ListPropertyInfo
        With oUserDefinedOppTaskViewList
            .Name = "UserDefinedOppTaskViewList"
            .Type = GetType(IUserDefinedOppTaskViewList)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .IsValueType = False
            With .Relationship
                .TargetCollectionInterface = GetType(IUserDefinedOppTaskViewList)
                .MinOccurs = 0
                .MaxOccurs = 0
                .Add(New CALNENIX.API.Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityId", "OpportunityId", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .Add(New CALNENIX.API.Core.RelationshipPair("OpportunityCode", "OpportunityCode", True, CALNENIX.Enumerations.ValuePropogationFlags.FromParent))
                .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
            End With
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Open
        End With
        oSchema.Add(oUserDefinedOppTaskViewList)

        ' The finished schema is added to Schemas only after all its entries are in place.
        Schemas.Add(oSchema)
    End Sub

   ''' <summary>
   ''' Shared and Shadows, so it is called on the class rather than an instance and hides any base
   ''' PropertyDescriptors. It prefers a public static PropertyDescriptors method on the resolved
   ''' item type, including inherited ones through FlattenHierarchy. When none is found, it falls
   ''' back to plain reflection over the type.
   ''' </summary>
   Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim oType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOpportunity))
      ' The lookup is by name alone, so more than one public static overload named
      ' PropertyDescriptors on the item type would make GetMethod throw AmbiguousMatchException.
      Dim oMethodInfo As MethodInfo = oType.GetMethod("PropertyDescriptors", BindingFlags.FlattenHierarchy Or BindingFlags.Public Or BindingFlags.Static)
      If oMethodInfo Is Nothing Then
         ' When no such method exists, TypeDescriptor.GetProperties supplies the descriptors for
         ' the item type's public properties.
         Return TypeDescriptor.GetProperties(oType)
      Else
         ' Invoked with no target and no arguments, so the method found must be static and
         ' parameterless. A return value of another type makes the CType throw.
         Return CType(oMethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
   End Function

End Class
End Namespace

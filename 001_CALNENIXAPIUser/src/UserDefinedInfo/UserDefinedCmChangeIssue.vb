' Defines a collection and an item business object for rows of the USR_CM_CHANGE_ISSUE table,
' where each row is keyed by a change id and an issue id. The collection's InitializeClass
' registers the list and item interfaces and resolves their concrete types through App.
' InitializeSchema then describes every column so the base classes can map item properties to
' database columns. Items read and write each field through the base Getter and Setter by property
' name, so those strings must match the schema's Name values exactly. Fill narrows the shared
' Filter to one change and issue before loading, and AddNew builds an item stamped with the
' current time and appends it.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed collection of change issue rows; most of its work is delegated to
  ''' BusinessObjectCollection, with typed wrappers and the table schema added here.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedCmChangeIssues
    Inherits BusinessObjectCollection
    Implements IUserDefinedCmChangeIssues

#Region " Constructor "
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

    ''' <summary>
    ''' Name is defaulted only when it is empty, so a name passed to the (Name, ParentObject)
    ''' constructor is kept. Each interface field is assigned before it is passed to
    ''' GetAPITypeForInterface, so the two lines in each pair must stay in this order.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If (Name.Length = 0) Then _
        Name = "UserDefinedCmChangeIssues"

      CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
      _ListInterface = GetType(IUserDefinedCmChangeIssues)
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedCmChangeIssue)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)

    End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when the index is out of range; with three items, index
    ''' 3 or -1 yields Nothing, so callers must check the result.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeIssue Implements IUserDefinedCmChangeIssues.Item
      Get
        If (nIndex >= 0 And nIndex < Items.Count) Then _
          Return DirectCast(MyBase.Item(nIndex), IUserDefinedCmChangeIssue)
        Return Nothing

      End Get
    End Property

    ''' <summary>
    ''' Reset clears any earlier conditions so filters do not pile up between calls. Both keys are
    ''' added as strings, so ChangeId 42 becomes "42". The parameterless base Fill then loads using
    ''' this filter.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ChangeId As Long, ByVal IssueId As Long) Implements IUserDefinedCmChangeIssues.Fill
      Filter.Reset()
      Filter.Add("ChangeId", CStr(ChangeId))
      Filter.Add("IssueId", CStr(IssueId))
      Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1, the position of the last item after the add; adding to a collection of
    ''' two items returns 2.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCmChangeIssue) As Integer Implements IUserDefinedCmChangeIssues.Add
      MyBase.Add(Item)
      Return (Count - 1)
    End Function

    ''' <summary>
    ''' Chains CreateNew, Add and the typed Item indexer, so the returned object is the instance now
    ''' held in the collection.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedCmChangeIssue Implements IUserDefinedCmChangeIssues.AddNew
      Return Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Only creates the item and stamps AddedOn with the current time; the item is not put into the
    ''' collection here, and AddNew does both steps.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedCmChangeIssue Implements IUserDefinedCmChangeIssues.CreateNew
      Dim oItem As IUserDefinedCmChangeIssue = DirectCast(BaseCreateNew(), IUserDefinedCmChangeIssue)
      oItem.AddedOn = Date.Now
      Return oItem
    End Function

    ''' <summary>
    ''' Typed wrapper so callers can remove an item through the IUserDefinedCmChangeIssues
    ''' interface.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCmChangeIssue) Implements IUserDefinedCmChangeIssues.Remove
      MyBase.Remove(Item)
    End Sub

#Region "Schema"

    ''' <summary>
    ''' Builds one schema named after the list interface's full name, adds a property info for each
    ''' column, and registers it in Schemas at the end. Each Name must match the string that the
    ''' item properties pass to Getter and Setter, and each ColumnName is the database column it
    ''' maps to.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim oSchema As ISchema = New CALNENIX.API.Core.Schema
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "Cm Change Issue"
      oSchema.TableName = "USR_CM_CHANGE_ISSUE"
      oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim pi As LongValuePropertyInfo
      pi = New LongValuePropertyInfo()
      With pi
        .Name = "ChangeId"
        .ColumnName = "CHANGE_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Change Id"
        .Description = "Change Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1 here and 2 on IssueId make a two-part key ordered ChangeId then IssueId;
        ' the value 0 on the other columns leaves them out of the key.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Private
        .DefaultValue = 0
        .MinValue = 0
        ' The 0 to 999999999999 range allows at most twelve digits, well inside the range of Long.
        .MaxValue = 999999999999L
      End With

      oSchema.Add(pi)

      pi = New LongValuePropertyInfo()
      With pi
        .Name = "IssueId"
        .ColumnName = "ISSUE_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Issue Id"
        .Description = "Issue Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.Private
        ' IssueId is the only column in this schema flagged IsAutoNumbered.
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999L
      End With

      oSchema.Add(pi)

      Dim pis As StringValuePropertyInfo
      pis = New StringValuePropertyInfo()
      With pis
        .Name = "IssueDescription"
        .ColumnName = "ISSUE_DESCR"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Issue Descr"
        .Description = "Issue Descr"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        ' The 4000 limit is the largest MaxLength in this schema; Notes allows 255, and the
        ' operator columns allow 20.
        .MaxLength = 4000
      End With

      oSchema.Add(pis)

      Dim pib As BooleanValuePropertyInfo
      pib = New BooleanValuePropertyInfo()
      With pib
        .Name = "ResolvedFlag"
        .ColumnName = "RESOLVED_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Resolved Flag"
        .Description = "Resolved Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .DefaultValue = False
      End With

      oSchema.Add(pib)

      pis = New StringValuePropertyInfo()
      With pis
        .Name = "ReportedBy"
        .ColumnName = "REPORTED_BY"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Reported By"
        .Description = "Reported By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .MaxLength = 20
      End With

      oSchema.Add(pis)

      pis = New StringValuePropertyInfo()
      With pis
        .Name = "Notes"
        .ColumnName = "NOTES"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Notes"
        .Description = "Notes"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .MaxLength = 255
      End With

      oSchema.Add(pis)

      pis = New StringValuePropertyInfo()
      With pis
        .Name = "AddedBy"
        ' AddedBy maps to the ADDOPER column and is required, yet CreateNew leaves it unset, so
        ' the caller or the base class must supply it before saving.
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .MaxLength = 20
      End With

      oSchema.Add(pis)

      Dim pid As DateValuePropertyInfo
      ' AddedOn maps to ADDDATE and is required; CreateNew fills it for new items.
      pid = New DateValuePropertyInfo()
      With pid
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        ' Date.Now is read once, when this schema is built, not each time a row is created, so
        ' CreateNew sets AddedOn to the time each row is created.
        .DefaultValue = Date.Now
      End With

      oSchema.Add(pid)

      pis = New StringValuePropertyInfo()
      With pis
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .MaxLength = 20
      End With

      oSchema.Add(pis)

      pid = New DateValuePropertyInfo()
      With pid
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
      End With

      oSchema.Add(pid)

      pi = New LongValuePropertyInfo()
      With pi
        ' ConcurrencyId is required and defaults to 0.
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999L
      End With

      oSchema.Add(pi)

      pib = New BooleanValuePropertyInfo()
      With pib
        .Name = "WorkaroundFlag"
        .ColumnName = "WORKAROUND_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Workaround Flag"
        .Description = "Workaround Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Private
        .DefaultValue = False
      End With

      oSchema.Add(pib)


      ' Registering the schema last means it holds all twelve property infos by the time it is
      ' added.
      Schemas.Add(oSchema)
    End Sub

#End Region
    ''' <summary>
    ''' Resolves the concrete item type and looks for a public static PropertyDescriptors method on
    ''' it, including inherited ones because of FlattenHierarchy. When one exists, it is invoked
    ''' with no instance and no arguments; otherwise the descriptors come from
    ''' TypeDescriptor.GetProperties for that type.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

      Dim oItemAPIType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCmChangeIssue))
      Dim oMI As System.Reflection.MethodInfo = oItemAPIType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If (oMI Is Nothing) Then
        Return TypeDescriptor.GetProperties(oItemAPIType)
      Else
        Return DirectCast(oMI.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If

    End Function

  End Class

  ''' <summary>
  ''' Single change issue row; each property stores its value through the base Getter and Setter
  ''' under the schema property name.
  ''' </summary>
  <Serializable()> _
Public Class UserDefinedCmChangeIssue
    Inherits BusinessObject
    Implements IUserDefinedCmChangeIssue

#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes Nothing as the row, so the object starts without a backing DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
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

#Region "Properties"

    ''' <summary>
    ''' CLng converts whatever object Getter returns; the same pattern with CStr, CBool and CDate is
    ''' used by every property below.
    ''' </summary>
    Public Overridable Property ChangeId() As Long Implements IUserDefinedCmChangeIssue.ChangeId
      Get
        Return CLng(Getter("ChangeId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ChangeId", Value)
      End Set
    End Property

    ''' <summary>
    ''' IssueId is the second key part and, together with ChangeId, is what Fill filters on.
    ''' </summary>
    Public Overridable Property IssueId() As Long Implements IUserDefinedCmChangeIssue.IssueId
      Get
        Return CLng(Getter("IssueId"))
      End Get
      Set(ByVal Value As Long)
        Setter("IssueId", Value)
      End Set
    End Property

    Public Overridable Property IssueDescription() As String Implements IUserDefinedCmChangeIssue.IssueDescription
      Get
        Return CStr(Getter("IssueDescription"))
      End Get
      Set(ByVal Value As String)
        Setter("IssueDescription", Value)
      End Set
    End Property

    Public Overridable Property ResolvedFlag() As Boolean Implements IUserDefinedCmChangeIssue.ResolvedFlag
      Get
        Return CBool(Getter("ResolvedFlag"))
      End Get
      Set(ByVal Value As Boolean)
        Setter("ResolvedFlag", Value)
      End Set
    End Property

    Public Overridable Property ReportedBy() As String Implements IUserDefinedCmChangeIssue.ReportedBy
      Get
        Return CStr(Getter("ReportedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("ReportedBy", Value)
      End Set
    End Property

    Public Overridable Property Notes() As String Implements IUserDefinedCmChangeIssue.Notes
      Get
        Return CStr(Getter("Notes"))
      End Get
      Set(ByVal Value As String)
        Setter("Notes", Value)
      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedCmChangeIssue.AddedBy
      Get
        Return CStr(Getter("AddedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    ''' <summary>
    ''' Set by CreateNew to the time each item is created.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedCmChangeIssue.AddedOn
      Get
        Return CDate(Getter("AddedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedCmChangeIssue.ChangedBy
      Get
        Return CStr(Getter("ChangedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCmChangeIssue.ChangedOn
      Get
        Return CDate(Getter("ChangedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    ''' <summary>
    ''' Stored like any other column; this class gives it no special handling.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCmChangeIssue.ConcurrencyId
      Get
        Return CLng(Getter("ConcurrencyId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

    Public Overridable Property WorkaroundFlag() As Boolean Implements IUserDefinedCmChangeIssue.WorkaroundFlag
      Get
        Return CBool(Getter("WorkaroundFlag"))
      End Get
      Set(ByVal Value As Boolean)
        Setter("WorkaroundFlag", Value)
      End Set
    End Property

#End Region

  End Class

End Namespace

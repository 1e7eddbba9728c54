' Declares the public fund-raising business-object classes of the FundRaisingInfo namespace as
' serializable subclasses that add no fields or logic of their own. Each class passes its
' constructor arguments unchanged to a base class of the same simple name in either the Generated
' or the Base fund-raising namespace. Two shapes recur. Classes of the first shape are built from
' an IBusinessObjectCollection container, optionally with a DataRow, or from an ISchema. Classes
' of the second are built from an OrgId and OrgUnitId pair or a name and parent object, and
' override InitializeSchema so the base builds the schema first and DatabaseObjectType is then set
' to Page.
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated.FundRaisingInfo
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base.FundRaisingInfo


Namespace FundRaisingInfo

  ''' <summary>
  ''' Inherits the Generated FundRaisingEventPrizeAward. The fully qualified name on Inherits is
  ''' required because, inside Namespace FundRaisingInfo, the bare name would resolve to this class
  ''' itself. Serializable is repeated on each subclass because the .NET SerializableAttribute is
  ''' not inherited by derived types.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventPrizeAward
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrizeAward

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      ' Visual Basic only supplies an implicit parameterless constructor when a class declares
      ' none, so this one has to be written out to keep New() callable alongside the other
      ' overloads.
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The container is handed to the base constructor as given; this class stores no reference to
    ''' it and performs no Nothing check.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Picked when a DataRow is supplied as well as the container. For example, New(c, r) reaches
    ''' this overload while New(c) reaches the one above, and both forward everything to the
    ''' matching base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the object from an ISchema alone, with no container argument; the schema reaches the
    ''' base untouched.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Constructors are not inherited in Visual Basic, so this SerializationInfo and
      ' StreamingContext overload must be redeclared for the runtime formatter to create an
      ' instance of this derived type rather than failing to find the constructor.
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventPrizeOptions and has the second constructor shape. It
  ''' differs from its base only in the DatabaseObjectType that its InitializeSchema override
  ''' assigns.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventPrizeOptions
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrizeOptions

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Both strings pass to the base exactly as received, with no trimming, empty-string test or
    ''' Nothing test here. A call such as New("1", "7") lands on this overload because two String
    ''' arguments match it exactly.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Alternative creation path taking a name and a parent IBusinessObject. Passing a plain String
    ''' as the second argument selects the OrgId overload above instead, since String does not
    ''' convert to IBusinessObject.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Calls the base InitializeSchema before assigning DatabaseObjectType, so the Page value is
    ''' the last write. Swapping the two steps could let the base overwrite it.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      ' With evaluates Schema once, so the assignment inside applies to the same schema instance
      ' for the rest of the block.
      With Schema

        ' Page is the only schema property this override changes; everything else stays as
        ' MyBase.InitializeSchema left it.
        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventPrizeOption and has the first shape. Its constructors
  ''' exist only because a derived Visual Basic class must redeclare each overload it wants callers
  ''' to use.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventPrizeOption
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrizeOption

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The container argument goes directly to the Generated base; no validation or bookkeeping
    ''' happens at this level.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventProducts, whereas FundRaisingEventProduct below derives
  ''' from the Base namespace. A change meant to affect both must therefore be checked against two
  ''' different base classes.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProducts
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProducts

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Without this override, DatabaseObjectType would keep whatever value the Generated base
    ''' InitializeSchema assigns, and this class would no longer be marked as Page.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventProduct rather than a Generated
  ''' class, so whatever that Base class defines is what this type exposes. The constructors still
  ''' only forward their arguments.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProduct
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventProduct

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Whether a Nothing DataRow or Nothing container is accepted is decided entirely by the Base
    ''' constructor, since nothing is checked here.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventProductComponents. It is created from OrgId and
  ''' OrgUnitId or from a name and parent, and is marked as Page once the base schema exists.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProductComponents
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProductComponents

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The base call must run first because the With block below works on the Schema that the base
    ''' initialisation prepares.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Derives from the Generated namespace, unlike the FundRaisingEventProductMap item further down,
  ''' which uses the Base namespace. Each constructor forwards its arguments untouched.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProductComponent
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProductComponent

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventProductMaps. Its only behaviour of its own is setting
  ''' DatabaseObjectType to Page after the base has built the schema.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProductMaps
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProductMaps

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Overrides requires the Generated base to declare InitializeSchema as Overridable or
    ''' Overrides. Changing that declaration in the base would stop this class compiling.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base-namespace FundRaisingEventProductMap. It redeclares the container,
  ''' container-and-row, schema and serialization constructors so each stays reachable through this
  ''' derived name.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProductMap
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventProductMap

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventProgressReports and follows the second shape:
  ''' OrgId/OrgUnitId and name/parent constructors plus the Page schema override.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProgressReports
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProgressReports

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Runs after the base initialisation so the value set below is not replaced by the Generated
    ''' implementation's own assignment.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventProgressReport. Like the other container-built classes
  ''' here, it does not override InitializeSchema, so its schema settings come entirely from the
  ''' base.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventProgressReport
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProgressReport

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Derives from the Base FundRaisingEventRegistrants, yet still uses the second shape and
  ''' overrides InitializeSchema. The Base class must therefore expose InitializeSchema as
  ''' overridable as well.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRegistrants
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventRegistrants

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' MyBase.InitializeSchema here reaches the Base-namespace implementation, not a Generated one,
    ''' before DatabaseObjectType is set to Page.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventRegistrant. All five constructors forward directly, so any
  ''' defaulting or validation of container, row or schema happens in that base.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRegistrant
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventRegistrant

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventRegistrantDetails, while its item class
  ''' FundRaisingEventRegistrantDetail below derives from the Base namespace.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRegistrantDetails
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRegistrantDetails

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The order matters: base setup first, then the Page assignment, so this class's value wins
    ''' over any value the base writes.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventRegistrantDetail. Construction from a container and DataRow
  ''' passes both values straight through.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRegistrantDetail
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventRegistrantDetail

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventRelatedCustomers and sets the schema's
  ''' DatabaseObjectType to Page after the base schema setup.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRelatedCustomers
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRelatedCustomers

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Dropping the MyBase call would skip every inherited schema setting and leave only the Page
    ''' assignment applied.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventRelatedCustomer and adds nothing beyond the redeclared
  ''' constructors.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventRelatedCustomer
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventRelatedCustomer

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventTasks. It is created from OrgId and OrgUnitId or from a
  ''' name and parent object, and its schema is marked as Page.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTasks
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTasks

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Keeps the base-then-override sequence used by every InitializeSchema in this namespace
    ''' block, so Page is always assigned last.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventTask. Its constructors let callers build it from a
  ''' container, a container and row, a schema, or serialized data.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTask
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventTask

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The row and container travel to the Base constructor together; supplying a row from a
    ''' different table is not detected here.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventTaskActivities and overrides schema initialisation only
  ''' to set DatabaseObjectType to Page.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTaskActivities
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTaskActivities

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventTaskActivity, forwarding each constructor argument
  ''' unchanged.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTaskActivity
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventTaskActivity

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingEventTeams. The OrgId and OrgUnitId strings and the name and
  ''' parent pair are forwarded without inspection.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTeams
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTeams

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The base must finish building the schema first; the single property written afterwards is
    ''' DatabaseObjectType.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventTeam. It needs the explicit parameterless constructor
  ''' because the other overloads suppress Visual Basic's implicit one.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTeam
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventTeam

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventTeamLinks, and overrides the Base InitializeSchema to mark
  ''' the schema as Page.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTeamLinks
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventTeamLinks

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Calls the Base implementation first; placing the Page assignment before it could let the
    ''' base overwrite it.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingEventTeamLink and redeclares its constructors so they are
  ''' callable on this derived type.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingEventTeamLink
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventTeamLink

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Inherits the Generated FundRaisingExpenses. Apart from forwarding construction, its only
  ''' contribution is the Page database object type.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingExpenses
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingExpenses

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The With block below writes to the same Schema property the base has just initialised, so
    ''' the base call cannot be moved after it.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingExpense, not a Base class, which sets it apart from most
  ''' container-built classes later in this namespace.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingExpense
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingExpense

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Needed for deserialization of this exact type; without it the runtime formatter cannot
      ' rebuild a FundRaisingExpense instance.
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingFunds and uses the second shape, with the Page schema override
  ''' applied on top of the Base initialisation.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingFunds
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingFunds

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Relies on the Base FundRaisingFunds declaring InitializeSchema as overridable; the base runs
    ''' first, then DatabaseObjectType is assigned.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub


#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingFund. Every constructor argument, including a DataRow, passes
  ''' through without change.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingFund
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingFund

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingFundProductAccountDefaults. It is built from OrgId and
  ''' OrgUnitId or from a name and parent, then marked as Page.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingFundProductAccountDefaults
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingFundProductAccountDefaults

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Base initialisation first, then the Page assignment as the final schema write for this
    ''' class.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingFundProductAccountDefault and adds no members beyond its
  ''' forwarding constructors.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingFundProductAccountDefault
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingFundProductAccountDefault

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingHouseholdCredits; its override sets DatabaseObjectType to
  ''' Page once the base schema is in place.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingHouseholdCredits
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingHouseholdCredits

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The order is needed so the Generated base setup cannot undo the Page value assigned
    ''' afterwards.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Inherits the Base FundRaisingHouseholdCredit. Its container and row constructors pass straight
  ''' through, with no checks at this level.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingHouseholdCredit
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingHouseholdCredit

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingHouseholdRecognitions and follows the second shape,
  ''' including the Page schema override.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingHouseholdRecognitions
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingHouseholdRecognitions

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' Writes DatabaseObjectType only after MyBase.InitializeSchema has run, leaving all other
    ''' inherited schema settings as they are.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingHouseholdRecognition, while FundRaisingHouseholdCredit above
  ''' derives from the Base namespace; each must be traced to its own base.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingHouseholdRecognition
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingHouseholdRecognition

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Generated FundRaisingMovesPlanTaskTemplates. Its one customisation is setting
  ''' DatabaseObjectType to Page after base schema setup.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingMovesPlanTaskTemplates
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingMovesPlanTaskTemplates

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' The base call comes first so the Page assignment that follows is the last one made.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingMovesPlanTaskTemplate and redeclares the five constructors so
  ''' callers can build it under this derived name.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingMovesPlanTaskTemplate
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingMovesPlanTaskTemplate

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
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

    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class
  ''' <summary>
  ''' Inherits the Base FundRaisingMovesPlanTemplates. It has the second constructor shape and
  ''' overrides the Base InitializeSchema to set Page.
  ''' </summary>
  <Serializable()> _
  Public Class FundRaisingMovesPlanTemplates
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingMovesPlanTemplates

#Region " Constructors & Overloads "

    ' Default Constructor function (Required for the Serialization)
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub


    ' Required for the Serialization
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Auto Generated Code "

    ''' <summary>
    ''' As in the other overrides here, the base builds the schema first and only DatabaseObjectType
    ''' is changed afterwards, to Page.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()

      With Schema

        .DatabaseObjectType = DatabaseObjectTypeEnum.Page

      End With

    End Sub

#End Region

  End Class
End Namespace

' Wraps the marketing types from the core API's Base and Generated namespaces in serializable
' subclasses, each plural collection paired by name with a singular item type. The kinds covered
' are email columns and messages, lists and list details, list maps, serve histories, mail
' broadcasts, details, fax comments and masters, map functions, markets, prospects, prospect
' activities and related lists. Every constructor only forwards its arguments to the matching base
' constructor. Every collection also overrides InitializeSchema so the base schema is built first
' and its DatabaseObjectType is then set to Base. The item classes add no logic of their own.
Imports System
Imports System.Data

Imports CALNENIX.API.Core
Imports CALNENIX.API.Base 

Namespace MarketingInfo 
'************************************************************
'Collection Object    - MarketingEmailColumns
'For associating marketing cloumn to messages of the email
'************************************************************ 
  <System.Serializable()> Public Class MarketingEmailColumns
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingEmailColumns

    ''' <summary>
    ''' The base here is the Generated MarketingEmailColumns, not the Base namespace its item type
    ''' uses; the empty body still runs that base's parameterless constructor through the implicit
    ''' MyBase.New() call.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    ''' <summary>
    ''' Both arguments are strings passed on in the same order, so swapping the organization and
    ''' org-unit values compiles without complaint and reaches the base swapped.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The base schema setup runs before anything changes, so any DatabaseObjectType the base chose
    ''' is replaced by the next line; dropping the MyBase call would leave the rest of the base
    ''' schema setup unrun.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      ' This assumes the base has created Me.Schema by this point; if Schema were Nothing here,
      ' the assignment would throw a NullReferenceException.
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 

'************************************************************
'Collection Object    - MarketingEmailColumn
'For associating marketing cloumn to messages of a mail broadcast
' for email 
'************************************************************ 
  <System.Serializable()> Public Class MarketingEmailColumn
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingEmailColumn

    ''' <summary>
    ''' The base parameterless constructor is called explicitly here; the collection classes leave
    ''' this call implicit, which has the same effect.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This overload hands the base an existing System.Data DataRow together with the owning
    ''' collection; the one-argument container form passes no row.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Serializable is repeated on this class because the attribute is not inherited, and this
    ''' constructor is redeclared because constructors are not inherited either.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingEmailMessages
' for email 
'************************************************************ 
  <System.Serializable()> Public Class MarketingEmailMessages
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingEmailMessages

    ''' <summary>
    ''' Unlike MarketingEmailColumns, this collection derives from the Base namespace, as its item
    ''' MarketingEmailMessage does.
    ''' </summary>
    Public Sub New() 
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Any IBusinessObject is accepted as the parent and given to the base with the name; neither
    ''' value is checked in this class.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' This is the same two-step override as the other collections in this file: the base schema
    ''' first, then the object type set to DatabaseObjectTypeEnum.Base.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub

  End Class 

'************************************************************
'Collection Object    - MarketingEmailMessage
' for email 
'************************************************************ 
  <System.Serializable()> Public Class MarketingEmailMessage
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingEmailMessage

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Only the owning collection is passed, so no DataRow reaches the base through this overload.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' This builds an item from an ISchema alone, with no owning collection passed to the base.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingListDetails
'for marketing list details 
'************************************************************
  <System.Serializable()> Public Class MarketingListDetails
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListDetails

    ''' <summary>
    ''' Both this collection and its item MarketingListDetail derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' The SerializationInfo and StreamingContext pair is forwarded untouched, so any restore logic
    ''' lives in the base class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The base InitializeSchema must run first so that Me.Schema exists and is filled before its
    ''' DatabaseObjectType is overwritten.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingListDetail
'for marketing list details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingListDetail
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListDetail

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row go to the base in that order; this class adds no validation, so a
    ''' Nothing container or row is handled however the base handles it.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Building from a schema skips the container entirely, which suits an item made before it
    ''' belongs to any collection.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingListMapDetails
'for related list map details scheme 
'************************************************************
  <System.Serializable()> Public Class MarketingListMapDetails
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingListMapDetails

    ''' <summary>
    ''' This derives from the Generated namespace, while its item MarketingListMapDetail derives
    ''' from Base, so the two halves of the pair sit on different base hierarchies.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' The name and parent pass straight to the base, which decides how the collection is attached
    ''' to that parent object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      ' The assignment is unconditional, so every instance of this collection gets
      ' DatabaseObjectTypeEnum.Base whatever the base schema held before.
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingListMapDetail
' for related list map details scheme 
'************************************************************ 
  <System.Serializable()> Public Class MarketingListMapDetail
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListMapDetail

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A single-container overload is kept alongside the container-and-row one so callers without a
    ''' DataRow do not have to pass Nothing.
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

    ''' <summary>
    ''' Deserialization of this item goes entirely through the base; this class stores no state of
    ''' its own to restore.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingListMapMasters
' for related list map Master scheme 
'************************************************************
  <System.Serializable()> Public Class MarketingListMapMasters
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingListMapMasters

    ''' <summary>
    ''' This is another Generated-based collection whose item, MarketingListMapMaster, comes from
    ''' the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    ''' <summary>
    ''' The organization and org-unit identifiers are forwarded as given; this layer does not check
    ''' for empty or Nothing strings.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' If this override is removed, the schema keeps whatever DatabaseObjectType the Generated base
    ''' assigns instead of Base.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
 '************************************************************
'Collection Object    - MarketingListMapMaster
' for related list map Master scheme 
'************************************************************ 
  <System.Serializable()> Public Class MarketingListMapMaster
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListMapMaster

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Container and row are forwarded together; this is the overload to use when the data already
    ''' sits in a DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' An item created this way gets its schema from the caller instead of from a container.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
'************************************************************
'Collection Object    - MarketingListMasters
'for marketing list Header details 
'************************************************************
  <System.Serializable()> Public Class MarketingListMasters
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListMasters

    ''' <summary>
    ''' Both the collection and its item MarketingListMaster derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' This constructor must remain for a formatter to rebuild the type from its serialized form,
    ''' since the base constructor is not visible as a constructor of this class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The override keeps the base's schema setup and changes only the DatabaseObjectType
    ''' afterwards, so any other schema settings come from the base.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingListMaster
'for marketing list Header details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingListMaster
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListMaster

    ''' <summary>
    ''' The explicit MyBase.New() here and the implicit one in the collection classes both run the
    ''' base parameterless constructor.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This class holds no fields, so everything the container and row supply is kept by the base
    ''' class.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingListServeHistories
' for list serve Directories 
'************************************************************
  <System.Serializable()> Public Class MarketingListServeHistories
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingListServeHistories

    ''' <summary>
    ''' The base is the Generated MarketingListServeHistories, while the item
    ''' MarketingListServeHistory below derives from Base.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' The parent is typed as the IBusinessObject interface, so any business object implementing it
    ''' can own this collection.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The call order is fixed: MyBase.InitializeSchema() first, then the assignment; reversing it
    ''' would let the base setup run after the value is set.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingListServeHistory
' for list serve Directories 
'************************************************************ 
  <System.Serializable()> Public Class MarketingListServeHistory
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingListServeHistory

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' No DataRow is given here, so row handling for an item built this way is left to the base.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' The schema-only overload builds an item without a container reference.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingMailBroadcasts
'for marketing mail broadcast details 
'************************************************************
  <System.Serializable()> Public Class MarketingMailBroadcasts
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMailBroadcasts

    ''' <summary>
    ''' This collection derives from Generated and its item MarketingMailBroadcast from Base, so
    ''' their base members come from different namespaces.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    ''' <summary>
    ''' Both identifiers are plain strings passed in this order to the base constructor.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The object type is set after the base has built the schema, so the base's own choice for it
    ''' is always replaced.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMailBroadcast
'for marketing mail broadcasts details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMailBroadcast
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMailBroadcast

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This forwards the DataRow untouched; any check on whether the row fits the schema happens in
    ''' the base, if at all.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
'************************************************************
'Collection Object    - MarketingMailDetails
'for marketing mail details 
'************************************************************
  <System.Serializable()> Public Class MarketingMailDetails
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMailDetails

    ''' <summary>
    ''' Here the pattern is reversed: the collection derives from the Base namespace, while its item
    ''' MarketingMailDetail derives from Generated.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The schema is initialized in two steps, base first and then DatabaseObjectType, as in every
    ''' collection of this file.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMailDetail
'for marketing mail details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMailDetail
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMailDetail

    ''' <summary>
    ''' The explicit MyBase.New() targets the Generated MarketingMailDetail, unlike most items here,
    ''' which extend Base classes.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row are passed on to the Generated base class, not a Base one.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 


'************************************************************
'Collection Object    - MarketingMailFaxComments
'for marketing mail details comments
'************************************************************
  <System.Serializable()> Public Class MarketingMailFaxComments
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMailFaxComments

    ''' <summary>
    ''' Both this collection and its item MarketingMailFaxComment derive from the Generated
    ''' namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' The serialization pair passes on unchanged, so restored state depends only on what the
    ''' Generated base reads.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' This is the only behavior this collection adds over its Generated base: the
    ''' DatabaseObjectType is set to Base after base setup.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMailFaxComment
'for marketing mail details comments 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMailFaxComment
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMailFaxComment

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row are handed to the Generated MarketingMailFaxComment base in that
    ''' order.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' An item built from a schema alone has no container passed to its base.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingMailMasters
'for marketing mail header details 
'************************************************************
  <System.Serializable()> Public Class MarketingMailMasters
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMailMasters

    ''' <summary>
    ''' Both the collection and its item MarketingMailMaster derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' The name string and parent object are forwarded as is, with no check here for Nothing or an
    ''' empty name.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' This relies on the base to create Schema; the override only changes the DatabaseObjectType
    ''' afterwards.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMailMaster
'for marketing mail header details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMailMaster
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMailMaster

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This overload is the route for an item backed by an existing DataRow; the others pass no
    ''' row.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingMapFunctions
'for marketing mapping fuctions header details 
'************************************************************
  <System.Serializable()> Public Class MarketingMapFunctions
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMapFunctions

    ''' <summary>
    ''' The collection derives from Generated, while its item MarketingMapFunction derives from
    ''' Base.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' Redeclared because the deserializer needs this constructor on the concrete type itself.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The base-first order means the assignment below overrides any object type the Generated base
    ''' set.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMapFunction
'for marketing mapping fuctions header details 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMapFunction
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMapFunction

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row pass through together; this class does nothing to either.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
'************************************************************
'Collection Object    - MarketingMapFunctionDetails
'for marketing list mapping details
'************************************************************
  <System.Serializable()> Public Class MarketingMapFunctionDetails
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMapFunctionDetails

    ''' <summary>
    ''' This is Generated-based, like MarketingMapFunctions, while its item
    ''' MarketingMapFunctionDetail derives from Base.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    ''' <summary>
    ''' The organization and org-unit strings go to the base in declaration order, so the argument
    ''' order at call sites matters.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The same override as in its sibling collections: base schema first, then the
    ''' DatabaseObjectType forced to Base.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMapFunctionDetail
' for marketing list mapping  
'************************************************************ 
  <System.Serializable()> Public Class MarketingMapFunctionDetail
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMapFunctionDetail

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This is the item overload that supplies row data to the base at construction.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
'************************************************************
'Collection Object    - MarketingMarketDetails
'for marketing list mapping details
'************************************************************
  <System.Serializable()> Public Class MarketingMarketDetails
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingMarketDetails

    ''' <summary>
    ''' This collection derives from Generated, and its item MarketingMarketDetail from Base.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' Constructors do not carry over from the base, so this one is declared again for
    ''' deserialization to find it.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' Skipping MyBase.InitializeSchema() here would skip the Generated base's own schema setup
    ''' entirely.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMarketDetail
' for marketing list mapping  
'************************************************************ 
  <System.Serializable()> Public Class MarketingMarketDetail
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMarketDetail

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The row and its container are forwarded; this class keeps neither.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingMarketMasters
'for marketing list headers
'************************************************************
  <System.Serializable()> Public Class MarketingMarketMasters
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMarketMasters

    ''' <summary>
    ''' Both this collection and MarketingMarketMaster derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The override runs the base setup and then sets the DatabaseObjectType to Base, nothing more.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingMarketMaster
'for marketing list headers 
'************************************************************ 
  <System.Serializable()> Public Class MarketingMarketMaster
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingMarketMaster

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' This is the schema-only form, used when an item is built without a collection to belong to.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingProspects
'For storing the information by internet information details 
'************************************************************
  <System.Serializable()> Public Class MarketingProspects
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingProspects

    ''' <summary>
    ''' Both this collection and its item MarketingProspect derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' The parent object is handed to the base with the name, unchecked.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The DatabaseObjectType set here is the value this collection's schema ends with, whatever
    ''' the base assigned.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingProspect
'For storing the information by internet 
'************************************************************ 
  <System.Serializable()> Public Class MarketingProspect
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingProspect

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Existing row data reaches the base only through this overload.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingProspectActivities
'For storing the information by internet information details 
'************************************************************
  <System.Serializable()> Public Class MarketingProspectActivities
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingProspectActivities

    ''' <summary>
    ''' This collection and its item MarketingProspectActivity both derive from the Base namespace.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' Forwarding this pair keeps the type restorable by a formatter; this class adds nothing to
    ''' read or write.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The base schema must be in place before this override touches Me.Schema, which is why the
    ''' MyBase call comes first.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingProspectActivity
'For storing the information by internet  
'************************************************************ 
  <System.Serializable()> Public Class MarketingProspectActivity
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingProspectActivity

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and DataRow pass unchanged to the Base MarketingProspectActivity constructor.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 

'************************************************************
'Collection Object    - MarketingRelatedLists
'for related list map details scheme 
'************************************************************
  <System.Serializable()> Public Class MarketingRelatedLists
    Inherits CALNENIX.API.Generated.MarketingInfo.MarketingRelatedLists

    ''' <summary>
    ''' The last collection here derives from Generated, while its item MarketingRelatedList derives
    ''' from Base.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    ''' <summary>
    ''' The organization and org-unit values are forwarded as given, in the same order as the other
    ''' collections.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' Ends with the same DatabaseObjectTypeEnum.Base assignment as every other collection in this
    ''' file, after base setup.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MarketingRelatedList
' for related list map details scheme 
'************************************************************ 
  <System.Serializable()> Public Class MarketingRelatedList
    Inherits CALNENIX.API.Base.MarketingInfo.MarketingRelatedList

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This hands an existing DataRow and its container to the base; the container-only overload
    ''' above passes no row.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' The serialization constructor is forwarded as in every class here, so the runtime can
    ''' rebuild this concrete type.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
 
End Namespace 

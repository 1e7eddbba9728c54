' Represents one activity row as a read-only business object that implements the item interface
' declared by the UserDefinedObnoraViewPelvinexActivitiees collection, whose schema supplies its
' values. The constructors only forward their arguments to the base. Each property fetches its
' value through the inherited Getter by a key that must equal the Name given in that schema. The
' declared types match the schema types: Int64 for the two key ids, Int32 for SubcustomerId,
' String for text and Boolean for ResolvedFlag.
Option Explicit On

Imports CALNENIX.API.User.UserDefinedInfo
Namespace UserDefinedInfo
''' <summary>The USR_OBNORA_VW_PELVINEX_Activities view lists the activities.</summary>
<System.Serializable()> _
Public Class UserDefinedObnoraViewPelvinexActivities
	Inherits CALNENIX.API.Core.BusinessObject
	Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities

   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Binds the item to a collection with no data row, passing Nothing as the row.
   ''' </summary>
   Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)

      MyBase.New(Container, Nothing)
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
   ''' PlanId and CustomerActivityId together form the two-part key defined in the collection
   ''' schema, at positions 1 and 2.
   ''' </summary>
   Public Overridable ReadOnly Property PlanId() As System.Int64 Implements IUserDefinedObnoraViewPelvinexActivities.PlanId
      Get
         Return Getter("PlanId")
      End Get
   End Property
   Public Overridable ReadOnly Property CustomerActivityId() As System.Int64 Implements IUserDefinedObnoraViewPelvinexActivities.CustomerActivityId
      Get
         Return Getter("CustomerActivityId")
      End Get
   End Property
   Public Overridable ReadOnly Property MasterCustomerId() As System.String Implements IUserDefinedObnoraViewPelvinexActivities.MasterCustomerId
      Get
         Return Getter("MasterCustomerId")
      End Get
   End Property
   Public Overridable ReadOnly Property SubcustomerId() As System.Int32 Implements IUserDefinedObnoraViewPelvinexActivities.SubcustomerId
      Get
         Return Getter("SubcustomerId")
      End Get
   End Property
   Public Overridable ReadOnly Property ActivityText() As System.String Implements IUserDefinedObnoraViewPelvinexActivities.ActivityText
      Get
         Return Getter("ActivityText")
      End Get
   End Property
   Public Overridable ReadOnly Property Topic() As System.String Implements IUserDefinedObnoraViewPelvinexActivities.Topic
      Get
         Return Getter("Topic")
      End Get
   End Property
   Public Overridable ReadOnly Property Subject() As System.String Implements IUserDefinedObnoraViewPelvinexActivities.Subject
      Get
         Return Getter("Subject")
      End Get
   End Property
   ''' <summary>
   ''' ActivityDate is returned as text, not as a DateTime, matching its String schema type.
   ''' </summary>
   Public Overridable ReadOnly Property ActivityDate() As System.String Implements IUserDefinedObnoraViewPelvinexActivities.ActivityDate
      Get
         Return Getter("ActivityDate")
      End Get
   End Property
   Public Overridable ReadOnly Property ResolvedFlag() As System.Boolean Implements IUserDefinedObnoraViewPelvinexActivities.ResolvedFlag
      Get
         Return Getter("ResolvedFlag")
      End Get
   End Property

End Class  ' UserDefinedObnoraViewPelvinexActivities 

End Namespace

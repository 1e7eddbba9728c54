' Exposes one row of a customer segment control view as a read-only business object whose data is
' held by the inherited base class. Each constructor hands its arguments straight to the base,
' which owns the row, the container link and any schema. Every property reads its value through
' the inherited Getter, using a key spelled exactly like the property name, and converts the
' result to the declared type on return. No property has a setter, so the class offers no way to
' change the values it reads.
Option Explicit On

Namespace UserDefinedInfo
<System.Serializable()> _
Public Class UserDefinedObnoraCensusWebCustomerSegmentControlView
	Inherits CALNENIX.API.Core.BusinessObject
	Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView

   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Binds the object to a collection without a data row, passing Nothing as the row so the base
   ''' decides how an unbound item starts.
   ''' </summary>
   Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)

      MyBase.New(Container, Nothing)
   End Sub

   ''' <summary>
   ''' Used when a collection wraps an existing DataRow, such as one row read from the view; the row
   ''' is handed to the base together with its container.
   ''' </summary>
   Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)

      MyBase.New(Container, Row)
   End Sub

   ''' <summary>
   ''' Builds the object from a schema alone, with no container or row.
   ''' </summary>
   Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)

      MyBase.New(Schema)
   End Sub

   ''' <summary>
   ''' Takes the SerializationInfo and StreamingContext used when an instance is rebuilt from
   ''' serialized data, and leaves all restoring to the base.
   ''' </summary>
   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)
   End Sub

   ''' <summary>
   ''' The string passed to Getter is the lookup key and must stay identical to the property name in
   ''' the schema that fills this object, so renaming only one side breaks the lookup. The returned
   ''' value is converted to Int64 as it leaves the getter, so a stored value that cannot convert
   ''' raises a cast error here rather than in the caller.
   ''' </summary>
   Public Overridable ReadOnly Property CustomerSegmentControlId() As System.Int64 Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CustomerSegmentControlId
      Get
         Return Getter("CustomerSegmentControlId")
      End Get
   End Property
   Public Overridable ReadOnly Property OrganizationId() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.OrganizationId
      Get
         Return Getter("OrganizationId")
      End Get
   End Property
   Public Overridable ReadOnly Property OrganizationUnitId() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.OrganizationUnitId
      Get
         Return Getter("OrganizationUnitId")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentRuleCode() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentRuleCode
      Get
         Return Getter("SegmentRuleCode")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentQualifier1() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentQualifier1
      Get
         Return Getter("SegmentQualifier1")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentQualifier2() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentQualifier2
      Get
         Return Getter("SegmentQualifier2")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentDescription() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentDescription
      Get
         Return Getter("SegmentDescription")
      End Get
   End Property
   Public Overridable ReadOnly Property LabelName() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.LabelName
      Get
         Return Getter("LabelName")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentOwnerMasterCustomerId() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentOwnerMasterCustomerId
      Get
         Return Getter("SegmentOwnerMasterCustomerId")
      End Get
   End Property
   ''' <summary>
   ''' SegmentOwnerSubcustomerId is typed Int32, unlike the String master id beside it, so the value
   ''' Getter returns must be numeric or convertible to a number.
   ''' </summary>
   Public Overridable ReadOnly Property SegmentOwnerSubcustomerId() As System.Int32 Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentOwnerSubcustomerId
      Get
         Return Getter("SegmentOwnerSubcustomerId")
      End Get
   End Property
   ''' <summary>
   ''' The flag properties are returned as Boolean and each is read on its own. The class enforces
   ''' no relation between them, for example between the read-only flag and the add or remove flags.
   ''' </summary>
   Public Overridable ReadOnly Property ReadOnlyFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.ReadOnlyFlag
      Get
         Return Getter("ReadOnlyFlag")
      End Get
   End Property
   Public Overridable ReadOnly Property CanAddMemberFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CanAddMemberFlag
      Get
         Return Getter("CanAddMemberFlag")
      End Get
   End Property
   Public Overridable ReadOnly Property CanRemoveMemberFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CanRemoveMemberFlag
      Get
         Return Getter("CanRemoveMemberFlag")
      End Get
   End Property
   Public Overridable ReadOnly Property CanPlaceOrderFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CanPlaceOrderFlag
      Get
         Return Getter("CanPlaceOrderFlag")
      End Get
   End Property
   Public Overridable ReadOnly Property CanEditSegmentOwnerFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CanEditSegmentOwnerFlag
      Get
         Return Getter("CanEditSegmentOwnerFlag")
      End Get
   End Property
   Public Overridable ReadOnly Property MasterCustomerId() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.MasterCustomerId
      Get
         Return Getter("MasterCustomerId")
      End Get
   End Property
   Public Overridable ReadOnly Property SubcustomerId() As System.Int32 Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SubcustomerId
      Get
         Return Getter("SubcustomerId")
      End Get
   End Property
   Public Overridable ReadOnly Property CanAssignGroupManagerFlag() As System.Boolean Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.CanAssignGroupManagerFlag
      Get
         Return Getter("CanAssignGroupManagerFlag")
      End Get
   End Property
   ''' <summary>
   ''' IsSubsidiary is typed String rather than Boolean, so callers get the stored text and must
   ''' compare it themselves instead of testing it as a flag.
   ''' </summary>
   Public Overridable ReadOnly Property IsSubsidiary() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.IsSubsidiary
      Get
         Return Getter("IsSubsidiary")
      End Get
   End Property
   Public Overridable ReadOnly Property ParentCompanyMasterCustomerId() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.ParentCompanyMasterCustomerId
      Get
         Return Getter("ParentCompanyMasterCustomerId")
      End Get
   End Property
   Public Overridable ReadOnly Property SegmentUniqueIdentifier() As System.String Implements IUserDefinedObnoraCensusWebCustomerSegmentControlView.SegmentUniqueIdentifier
      Get
         Return Getter("SegmentUniqueIdentifier")
      End Get
   End Property
End Class  ' UserDefinedObnoraCensusWebCustomerSegmentControlView 

End Namespace

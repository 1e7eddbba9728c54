/*
 * Holds the input for creating a shopping cart order as an Entity Framework entity that can also
 * be serialized as a data contract or as XML. A caller fills it either through the static factory
 * or by setting properties one at a time. Every property setter compares the new value with its
 * backing field. Only when they differ does it raise the inherited change-tracking notifications
 * around the write, so an attached context can record the change. Validation issue responses are
 * not stored in a field; they are reached through the entity's relationship manager under a fixed
 * relationship name and role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel 
{
	using System;
	using System.Xml.Serialization;
	using System.Runtime.Serialization;
	using System.Data.Objects.DataClasses;
	using Milerel.DataServices.Common.Interfaces;

	/// <summary>
	/// Create Shopping Cart Order Input IO Class
	/// </summary>
	[DataContract(IsReference=true)]
	[Serializable()]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateShoppingCartOrderInput")]
	public class CreateShoppingCartOrderInput : BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new CreateShoppingCartOrderInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
		/// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
		/// <param name="AnonymousUserID">Initial value of the AnonymousUserID property.</param>
		/// <param name="WorkflowID">Initial value of the WorkflowID property.</param>
		/// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
		/// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
		/// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
		/// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
		/// <param name="FinalizeOrderIfPaymentNotRequired">Initial value of the FinalizeOrderIfPaymentNotRequired property.</param>
		/// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
		/// <param name="OrderCreationOnlyForWorkflow">Initial value of the OrderCreationOnlyForWorkflow property.</param>
		/// <param name="UseBPAAudit">Initial value of the UseBPAAudit property.</param>
		/// <param name="ExcludedChapters">Initial value of the ExcludedChapters property.</param>
		public static CreateShoppingCartOrderInput CreateCreateShoppingCartOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String AnonymousUserID, global::System.String WorkflowID, global::System.String WorkflowName, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String OrderSessionStateKey, global::System.Boolean FinalizeOrderIfPaymentNotRequired, global::System.String AddedOrModifiedBy, global::System.Boolean OrderCreationOnlyForWorkflow, global::System.Boolean UseBPAAudit, global::System.String ExcludedChapters)
		{
			// Only the fifteen listed properties are set here; the navigation collection is left
			// to the relationship manager and starts empty.
			CreateShoppingCartOrderInput createShoppingCartOrderInput = new CreateShoppingCartOrderInput();
			// Assignments run through the public setters, so each value is checked and change
			// notifications fire. A null InternalKey makes this line throw before any later
			// property is set.
			createShoppingCartOrderInput.InternalKey = InternalKey;
			createShoppingCartOrderInput.NavigationKey = NavigationKey;
			createShoppingCartOrderInput.MasterCustomerID = MasterCustomerID;
			// The Int16 argument is widened to Int16?, so a factory-built object never has a null
			// SubCustomerID. The three Boolean arguments below are widened the same way and are
			// never null after this method.
			createShoppingCartOrderInput.SubCustomerID = SubCustomerID;
			createShoppingCartOrderInput.AnonymousUserID = AnonymousUserID;
			createShoppingCartOrderInput.WorkflowID = WorkflowID;
			createShoppingCartOrderInput.WorkflowName = WorkflowName;
			createShoppingCartOrderInput.SegmentQualifier1 = SegmentQualifier1;
			createShoppingCartOrderInput.SegmentQualifier2 = SegmentQualifier2;
			createShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
			createShoppingCartOrderInput.FinalizeOrderIfPaymentNotRequired = FinalizeOrderIfPaymentNotRequired;
			createShoppingCartOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
			createShoppingCartOrderInput.OrderCreationOnlyForWorkflow = OrderCreationOnlyForWorkflow;
			createShoppingCartOrderInput.UseBPAAudit = UseBPAAudit;
			createShoppingCartOrderInput.ExcludedChapters = ExcludedChapters;
			// The instance is returned unattached; no context tracks it until a caller adds or
			// attaches it.
			return createShoppingCartOrderInput;
		}
		#endregion
		#region Primitive Properties
	
		/// <summary>
		/// InternalKey
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		public string InternalKey
		{
			// Returns the stored string as is; no copy or trimming is made.
			get
			{
				return _InternalKey;
			}
			set
			{
				// The string inequality operator compares contents, so assigning an equal string
				// raises no notifications. Assigning null over null raises none either.
				if (_InternalKey != value)
				{
					// Reports the change before the field is overwritten, so the state manager can
					// still read the old value. Reversing this with the assignment would lose the
					// original value.
					ReportPropertyChanging("InternalKey");
					// Passing false marks the value as non-nullable, so SetValidValue throws a
					// ConstraintException when value is null. The field then keeps its previous
					// value and ReportPropertyChanged is not raised.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					// Raised only after the field holds the new value, so listeners that read the
					// property see the updated string.
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Backing field for the entity key; it stays null on an instance built with the
		/// parameterless constructor until the setter is called.
		/// </summary>
		private string _InternalKey;
	
		/// <summary>
		/// NavigationKey
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string NavigationKey
		{
			get
			{
				return _NavigationKey;
			}
			set
			{
				if (_NavigationKey != value)
				{
					ReportPropertyChanging("NavigationKey");
					// Passing true lets null through unchanged, so NavigationKey can be cleared by
					// assigning null.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private string _NavigationKey;
	
		/// <summary>
		/// MasterCustomerID
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string MasterCustomerID
		{
			get
			{
				return _MasterCustomerID;
			}
			set
			{
				if (_MasterCustomerID != value)
				{
					ReportPropertyChanging("MasterCustomerID");
					_MasterCustomerID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerID");
				}
			}
		}
		private string _MasterCustomerID;
	
		/// <summary>
		/// SubCustomerID
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Int16? SubCustomerID
		{
			get
			{
				return _SubCustomerID;
			}
			set
			{
				// Lifted comparison on Int16?: null versus 5 counts as different, while null
				// versus null and 5 versus 5 do not, and those two cases skip the notifications.
				if (_SubCustomerID != value)
				{
					ReportPropertyChanging("SubCustomerID");
					// The overload for nullable value types returns the value it is given,
					// including null.
					_SubCustomerID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerID");
				}
			}
		}
		/// <summary>
		/// Defaults to null when the object is not created through the factory.
		/// </summary>
		private global::System.Int16? _SubCustomerID;
	
		/// <summary>
		/// AnonymousUserID
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string AnonymousUserID
		{
			get
			{
				return _AnonymousUserID;
			}
			set
			{
				if (_AnonymousUserID != value)
				{
					ReportPropertyChanging("AnonymousUserID");
					// Same nullable string handling as NavigationKey; an empty string and null
					// count as different values, so switching between them raises notifications.
					_AnonymousUserID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AnonymousUserID");
				}
			}
		}
		private string _AnonymousUserID;
	
		/// <summary>
		/// WorkflowID
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string WorkflowID
		{
			get
			{
				return _WorkflowID;
			}
			set
			{
				if (_WorkflowID != value)
				{
					ReportPropertyChanging("WorkflowID");
					_WorkflowID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WorkflowID");
				}
			}
		}
		private string _WorkflowID;
	
		/// <summary>
		/// WorkflowName
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string WorkflowName
		{
			get
			{
				return _WorkflowName;
			}
			set
			{
				if (_WorkflowName != value)
				{
					ReportPropertyChanging("WorkflowName");
					_WorkflowName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("WorkflowName");
				}
			}
		}
		private string _WorkflowName;
	
		/// <summary>
		/// SegmentQualifier1
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string SegmentQualifier1
		{
			get
			{
				return _SegmentQualifier1;
			}
			set
			{
				if (_SegmentQualifier1 != value)
				{
					ReportPropertyChanging("SegmentQualifier1");
					_SegmentQualifier1 = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SegmentQualifier1");
				}
			}
		}
		private string _SegmentQualifier1;
	
		/// <summary>
		/// SegmentQualifier2
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string SegmentQualifier2
		{
			get
			{
				return _SegmentQualifier2;
			}
			set
			{
				if (_SegmentQualifier2 != value)
				{
					ReportPropertyChanging("SegmentQualifier2");
					_SegmentQualifier2 = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SegmentQualifier2");
				}
			}
		}
		private string _SegmentQualifier2;
	
		/// <summary>
		/// OrderSessionStateKey
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
		public string OrderSessionStateKey
		{
			get
			{
				return _OrderSessionStateKey;
			}
			set
			{
				if (_OrderSessionStateKey != value)
				{
					ReportPropertyChanging("OrderSessionStateKey");
					// The attribute declares this column non-nullable, but true is passed here, so
					// assigning null does not throw in this setter.
					_OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("OrderSessionStateKey");
				}
			}
		}
		private string _OrderSessionStateKey;
	
		/// <summary>
		/// FinalizeOrderIfPaymentNotRequired
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Boolean? FinalizeOrderIfPaymentNotRequired
		{
			get
			{
				return _FinalizeOrderIfPaymentNotRequired;
			}
			set
			{
				// A change from null to false counts as different and is reported, even though
				// both can read as "not set" to a caller.
				if (_FinalizeOrderIfPaymentNotRequired != value)
				{
					ReportPropertyChanging("FinalizeOrderIfPaymentNotRequired");
					// Stores true, false or null directly; no three-state value is collapsed to
					// two.
					_FinalizeOrderIfPaymentNotRequired = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FinalizeOrderIfPaymentNotRequired");
				}
			}
		}
		private global::System.Boolean? _FinalizeOrderIfPaymentNotRequired;
	
		/// <summary>
		/// AddedOrModifiedBy
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string AddedOrModifiedBy
		{
			get
			{
				return _AddedOrModifiedBy;
			}
			set
			{
				if (_AddedOrModifiedBy != value)
				{
					ReportPropertyChanging("AddedOrModifiedBy");
					// Stored like the other optional strings; nothing here fills it in
					// automatically.
					_AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AddedOrModifiedBy");
				}
			}
		}
		private string _AddedOrModifiedBy;
	
		/// <summary>
		/// OrderCreationOnlyForWorkflow
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Boolean? OrderCreationOnlyForWorkflow
		{
			get
			{
				return _OrderCreationOnlyForWorkflow;
			}
			set
			{
				if (_OrderCreationOnlyForWorkflow != value)
				{
					ReportPropertyChanging("OrderCreationOnlyForWorkflow");
					// Same nullable Boolean handling as FinalizeOrderIfPaymentNotRequired.
					_OrderCreationOnlyForWorkflow = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("OrderCreationOnlyForWorkflow");
				}
			}
		}
		private global::System.Boolean? _OrderCreationOnlyForWorkflow;
	
		/// <summary>
		/// UseBPAAudit
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Boolean? UseBPAAudit
		{
			get
			{
				return _UseBPAAudit;
			}
			set
			{
				if (_UseBPAAudit != value)
				{
					ReportPropertyChanging("UseBPAAudit");
					// Same nullable Boolean handling; null is kept as null.
					_UseBPAAudit = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("UseBPAAudit");
				}
			}
		}
		private global::System.Boolean? _UseBPAAudit;
	
		/// <summary>
		/// ExcludedChapters
		/// </summary>
		[DataMember()]
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		public string ExcludedChapters
		{
			get
			{
				return _ExcludedChapters;
			}
			set
			{
				if (_ExcludedChapters != value)
				{
					ReportPropertyChanging("ExcludedChapters");
					// Kept as a single string; no splitting or parsing of its contents happens in
					// this class.
					_ExcludedChapters = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ExcludedChapters");
				}
			}
		}
		/// <summary>
		/// Backing field for the last scalar property; the navigation property below has no field
		/// of its own.
		/// </summary>
		private string _ExcludedChapters;

		#endregion

        #region Navigation Properties
        
    	/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
		[XmlArray("CreateShoppingCartOrderVIResponses")]
		[XmlArrayItem(ElementName="ValidationIssueResponse", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse))]
		[DataMember()]
		[SoapIgnore()]
		public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse> CreateShoppingCartOrderVIResponses
		{
			get
			{
				// Each read asks the relationship manager for the collection stored under this
				// relationship name and the ValidationIssueResponse role. Changes made to the
				// returned collection are therefore kept with this entity's relationships rather
				// than in a field.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
			}
			set
			{
				// A null assignment is silently ignored and leaves the current collection in
				// place. A non-null collection is handed to InitializeRelatedCollection under the
				// same relationship name and role the getter uses, so a deserialized collection is
				// what later reads return.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ValidationIssueResponse>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateShoppingCartOrderInputCreateShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
				}
			}
		}

		#endregion

	}
}

/*
 * Holds one questionnaire answer entity for Entity Framework, tied to an order line: a required
 * string key, a nullable navigation key, ids, line and sequence numbers, question and answer text,
 * two dates, a further id and a rate structure string. It also links to one
 * UpdateRenewalOrderInput. The static factory passes every argument through its property setter,
 * so each value takes the same path as a later edit: an equality check, the changing notification,
 * validation by StructuralObject.SetValidValue, the field write and the changed notification. Only
 * the key rejects null. The link to the owning input is held by the relationship manager and
 * exposed both as the object and as its EntityReference.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	using System;
	using System.ComponentModel;
	using System.Data.EntityClient;
	using System.Data.Objects;
	using System.Data.Objects.DataClasses;
	using System.Runtime.Serialization;
	using System.Xml.Serialization;
	
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderQuestionnaireItem")]
	[DataContractAttribute(IsReference=true)]
	[Serializable()]
	public class OrderQuestionnaireItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new OrderQuestionnaireItem object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="ApplicationQuestionId">Initial value of the ApplicationQuestionId property.</param>
		/// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
		/// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
		/// <param name="QuestionResponseSeq">Initial value of the QuestionResponseSeq property.</param>
		/// <param name="ProductId">Initial value of the ProductId property.</param>
		/// <param name="QuestionText">Initial value of the QuestionText property.</param>
		/// <param name="AnswerText">Initial value of the AnswerText property.</param>
		/// <param name="AnswerSubcode">Initial value of the AnswerSubcode property.</param>
		/// <param name="AnswerDate">Initial value of the AnswerDate property.</param>
		/// <param name="CustomerResponseDate">Initial value of the CustomerResponseDate property.</param>
		/// <param name="UniqueId">Initial value of the UniqueId property.</param>
		/// <param name="RateStructure">Initial value of the RateStructure property.</param>
		public static OrderQuestionnaireItem CreateOrderQuestionnaireItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ApplicationQuestionId, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.Int32 QuestionResponseSeq, global::System.Int64 ProductId, global::System.String QuestionText, global::System.String AnswerText, global::System.String AnswerSubcode, global::System.DateTime AnswerDate, global::System.DateTime CustomerResponseDate, global::System.Int64 UniqueId, global::System.String RateStructure)
		{
			// The new instance has every field null, so a null string argument compares equal to
			// its field and the setter does nothing, including the null check on InternalKey.
			OrderQuestionnaireItem orderQuestionnaireItem = new OrderQuestionnaireItem();
			orderQuestionnaireItem.InternalKey = InternalKey;
			orderQuestionnaireItem.NavigationKey = NavigationKey;
			// Int64, Int32 and DateTime arguments widen to the Nullable property types, so the
			// factory always stores a number or date in those fields. Zero or DateTime.MinValue is
			// kept as given, not turned into null.
			orderQuestionnaireItem.ApplicationQuestionId = ApplicationQuestionId;
			orderQuestionnaireItem.OrderNumber = OrderNumber;
			orderQuestionnaireItem.OrderLineNumber = OrderLineNumber;
			orderQuestionnaireItem.QuestionResponseSeq = QuestionResponseSeq;
			orderQuestionnaireItem.ProductId = ProductId;
			orderQuestionnaireItem.QuestionText = QuestionText;
			orderQuestionnaireItem.AnswerText = AnswerText;
			orderQuestionnaireItem.AnswerSubcode = AnswerSubcode;
			// AnswerDate and CustomerResponseDate are set independently, and nothing orders one
			// relative to the other.
			orderQuestionnaireItem.AnswerDate = AnswerDate;
			orderQuestionnaireItem.CustomerResponseDate = CustomerResponseDate;
			orderQuestionnaireItem.UniqueId = UniqueId;
			// Each setter raises its own changing and changed pair, so building one item raises up
			// to fourteen pairs, one fewer for each null string argument.
			orderQuestionnaireItem.RateStructure = RateStructure;
			return orderQuestionnaireItem;
		}
		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				if (_InternalKey != value)
				{
					// Changing is reported before the field write and changed after it, so a
					// change tracker listening to both calls receives them around the write.
					ReportPropertyChanging("InternalKey");
					// False makes SetValidValue throw ConstraintException for null, enforcing the
					// non-nullable entity key. It triggers only when a non-null key is replaced by
					// null.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String NavigationKey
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
					// True accepts null, as for every string property in this class except
					// InternalKey.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
				}
			}
		}
		/// <summary>
		/// Backing fields start null, so a freshly constructed item reports null for every property
		/// until it is set.
		/// </summary>
		private global::System.String _NavigationKey;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int64> ApplicationQuestionId
		{
			get
			{
				return _ApplicationQuestionId;
			}
			set
			{
				// This is a lifted comparison on Nullable<long>: null to 5 is a change, while 5 to
				// 5 and null to null are not.
				if (_ApplicationQuestionId != value)
				{
					ReportPropertyChanging("ApplicationQuestionId");
					// The Nullable overload returns its argument, so any long, including zero or a
					// negative number, is stored.
					_ApplicationQuestionId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ApplicationQuestionId");
				}
			}
		}
		private Nullable<global::System.Int64> _ApplicationQuestionId;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String OrderNumber
		{
			get
			{
				return _OrderNumber;
			}
			set
			{
				if (_OrderNumber != value)
				{
					ReportPropertyChanging("OrderNumber");
					// This class holds the order number only as text and defines no association
					// through it.
					_OrderNumber = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("OrderNumber");
				}
			}
		}
		private global::System.String _OrderNumber;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int32> OrderLineNumber
		{
			get
			{
				return _OrderLineNumber;
			}
			set
			{
				// The notifications use the string OrderLineNumber, which must equal the property
				// name for the change calls to refer to this property.
				if (_OrderLineNumber != value)
				{
					ReportPropertyChanging("OrderLineNumber");
					_OrderLineNumber = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("OrderLineNumber");
				}
			}
		}
		private Nullable<global::System.Int32> _OrderLineNumber;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int32> QuestionResponseSeq
		{
			get
			{
				return _QuestionResponseSeq;
			}
			set
			{
				if (_QuestionResponseSeq != value)
				{
					ReportPropertyChanging("QuestionResponseSeq");
					_QuestionResponseSeq = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("QuestionResponseSeq");
				}
			}
		}
		private Nullable<global::System.Int32> _QuestionResponseSeq;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int64> ProductId
		{
			get
			{
				return _ProductId;
			}
			set
			{
				if (_ProductId != value)
				{
					ReportPropertyChanging("ProductId");
					// ProductId is held only as a number, and this class has no navigation
					// property through it.
					_ProductId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ProductId");
				}
			}
		}
		private Nullable<global::System.Int64> _ProductId;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String QuestionText
		{
			get
			{
				return _QuestionText;
			}
			set
			{
				if (_QuestionText != value)
				{
					ReportPropertyChanging("QuestionText");
					// Question text is stored verbatim, with no length or content check at this
					// level.
					_QuestionText = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("QuestionText");
				}
			}
		}
		private global::System.String _QuestionText;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String AnswerText
		{
			get
			{
				return _AnswerText;
			}
			set
			{
				if (_AnswerText != value)
				{
					ReportPropertyChanging("AnswerText");
					_AnswerText = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AnswerText");
				}
			}
		}
		private global::System.String _AnswerText;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String AnswerSubcode
		{
			get
			{
				return _AnswerSubcode;
			}
			set
			{
				if (_AnswerSubcode != value)
				{
					ReportPropertyChanging("AnswerSubcode");
					_AnswerSubcode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AnswerSubcode");
				}
			}
		}
		private global::System.String _AnswerSubcode;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.DateTime> AnswerDate
		{
			get
			{
				return _AnswerDate;
			}
			set
			{
				// DateTime equality compares ticks and ignores Kind, so a UTC and a local value
				// with equal ticks count as no change and the stored Kind stays.
				if (_AnswerDate != value)
				{
					ReportPropertyChanging("AnswerDate");
					_AnswerDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AnswerDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _AnswerDate;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.DateTime> CustomerResponseDate
		{
			get
			{
				return _CustomerResponseDate;
			}
			set
			{
				if (_CustomerResponseDate != value)
				{
					ReportPropertyChanging("CustomerResponseDate");
					_CustomerResponseDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CustomerResponseDate");
				}
			}
		}
		private Nullable<global::System.DateTime> _CustomerResponseDate;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Nullable<global::System.Int64> UniqueId
		{
			get
			{
				return _UniqueId;
			}
			set
			{
				// UniqueId is an ordinary nullable column, not the entity key; the key attribute
				// marks only InternalKey.
				if (_UniqueId != value)
				{
					ReportPropertyChanging("UniqueId");
					_UniqueId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("UniqueId");
				}
			}
		}
		private Nullable<global::System.Int64> _UniqueId;
		#endregion
		
		#region Primitive Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String RateStructure
		{
			get
			{
				return _RateStructure;
			}
			set
			{
				if (_RateStructure != value)
				{
					ReportPropertyChanging("RateStructure");
					_RateStructure = StructuralObject.SetValidValue(value, true);
					// Empty text is stored as is, because SetValidValue with true rejects neither
					// null nor empty strings.
					ReportPropertyChanged("RateStructure");
				}
			}
		}
		private global::System.String _RateStructure;
		#endregion
		#region Navigation Properties
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput")]
		public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput OrderQuestionnaires
		{
			get
			{
				// Returns the UpdateRenewalOrderInput at the other end of the named association,
				// or null when none is attached or it has not been loaded. XmlIgnore keeps XML
				// output from following this link back, while DataMember keeps it in data-contract
				// output, where IsReference=true writes repeated objects as references.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput").Value;
			}
			// Setting Value attaches or replaces the related input, and null detaches it.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[DataMemberAttribute()]
		[BrowsableAttribute(false)]
		public EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput> OrderQuestionnairesReference
		{
			get
			{
				// Returns the EntityReference, which uses the same association and role strings as
				// OrderQuestionnaires, so both describe the same end. Loading and the related
				// entity key are reached through it.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput");
			}
			set
			{
				// A null assignment is ignored. Otherwise InitializeRelatedReference installs the
				// given reference as this end of the association.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "UpdateRenewalOrderInput", value);
				}
			}
		}
		#endregion
	}
}

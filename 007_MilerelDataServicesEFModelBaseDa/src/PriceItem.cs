/*
 * Defines an Entity Framework (ObjectContext-style) entity for one price row. A static factory
 * fills all sixteen scalar properties through their setters. Each scalar setter runs a fixed
 * sequence: equality check, Changing hook, change report, validated store, change report, Changed
 * hook. Scalar values live in private backing fields. Related entities are not stored on the
 * class; thirteen navigation properties reach them through the relationship manager, found by
 * casting to IEntityWithRelationships and looked up by relationship name and target role.
 * DataContract attributes with IsReference let WCF carry the scalars and references while
 * preserving object identity, and XML and SOAP serializers skip the navigation entities.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="PriceItem")]
	[SerializableAttribute()]
	[DataContractAttribute(IsReference=true)]
	public partial class PriceItem : BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new PriceItem object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="RateStructure">Initial value of the RateStructure property.</param>
		/// <param name="RateCode">Initial value of the RateCode property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
		/// <param name="Price">Initial value of the Price property.</param>
		/// <param name="RateStructureDescription">Initial value of the RateStructureDescription property.</param>
		/// <param name="RateCodePriority">Initial value of the RateCodePriority property.</param>
		/// <param name="ComparisonPrice">Initial value of the ComparisonPrice property.</param>
		/// <param name="PriceInBaseCurrency">Initial value of the PriceInBaseCurrency property.</param>
		/// <param name="PriceEndDate">Initial value of the PriceEndDate property.</param>
		/// <param name="IsDefault">Initial value of the IsDefault property.</param>
		/// <param name="TotalFreeBadges">Initial value of the TotalFreeBadges property.</param>
		/// <param name="NoOfUnit">Initial value of the NoOfUnit property.</param>
		/// <param name="PaymentFrequency">Initial value of the PaymentFrequency property.</param>
		public static PriceItem CreatePriceItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String RateStructure, global::System.String RateCode, global::System.String Description, global::System.String CurrencySymbol, global::System.Decimal Price, global::System.String RateStructureDescription, global::System.Int32 RateCodePriority, global::System.Decimal ComparisonPrice, global::System.Decimal PriceInBaseCurrency, global::System.DateTime PriceEndDate, global::System.Boolean IsDefault, global::System.Int32 TotalFreeBadges, global::System.Int32 NoOfUnit, global::System.String PaymentFrequency)
		{
			// Starts from the parameterless constructor and fills every scalar through its public
			// setter rather than its field, so each assignment runs the same hooks, change reports
			// and validation that a later edit would. Every field starts at null, so each non-null
			// argument below counts as a change, while a null string argument matches its null
			// field and is skipped.
			PriceItem priceItem = new PriceItem();
			// Passing null here does not throw: the field already holds null, so the setter's
			// equality check skips the non-nullable validation and the entity keeps a null key.
			priceItem.InternalKey = InternalKey;
			// Null is accepted for this and the other string parameters, and a null argument
			// leaves the setter doing nothing at all, hooks included.
			priceItem.NavigationKey = NavigationKey;
			priceItem.RateStructure = RateStructure;
			priceItem.RateCode = RateCode;
			priceItem.Description = Description;
			priceItem.CurrencySymbol = CurrencySymbol;
			// The decimal parameter widens implicitly to decimal?, so Price always leaves the
			// factory non-null. For example, passing 0m stores 0, not null; a null Price can only
			// be set on the property afterwards.
			priceItem.Price = Price;
			priceItem.RateStructureDescription = RateStructureDescription;
			// RateCodePriority, ComparisonPrice and PriceInBaseCurrency widen the same way, so
			// every numeric argument produces a stored value and never null.
			priceItem.RateCodePriority = RateCodePriority;
			priceItem.ComparisonPrice = ComparisonPrice;
			priceItem.PriceInBaseCurrency = PriceInBaseCurrency;
			// A default(DateTime) argument is stored as that value, not as null, because the
			// parameter is a non-nullable DateTime.
			priceItem.PriceEndDate = PriceEndDate;
			// IsDefault likewise always leaves the factory as true or false; the property's third
			// state, null, cannot be reached through this method.
			priceItem.IsDefault = IsDefault;
			// TotalFreeBadges and NoOfUnit take any int, including zero and negative values;
			// neither this method nor their setters check a range.
			priceItem.TotalFreeBadges = TotalFreeBadges;
			priceItem.NoOfUnit = NoOfUnit;
			priceItem.PaymentFrequency = PaymentFrequency;
			// The new object is not attached to any ObjectContext, so it must be added to one
			// before its values can be saved, and its navigation references start with no related
			// entity.
			return priceItem;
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
			// Every scalar setter below follows this order: equality check, Changing hook,
			// ReportPropertyChanging, validated store, ReportPropertyChanged, Changed hook. The
			// two reports surround the store so change tracking can see the value both before and
			// after it changes.
			set
			{
				// String != compares contents, not references, so assigning "A1" over an existing
				// "A1" skips every step below and raises nothing. Null assigned over null is
				// skipped the same way.
				if (_InternalKey != value)
				{
					// Runs first, while the field still holds the old value and the new one exists
					// only in the argument; an exception thrown here stops the assignment before
					// anything is reported.
					OnInternalKeyChanging(value);
					// Reported before the field changes so the old value is still readable when
					// tracking records it; the string must match the property name exactly.
					ReportPropertyChanging("InternalKey");
					// The false flag makes SetValidValue reject null with an exception, but only a
					// change from a non-null key to null reaches this line, because null over null
					// is filtered out above.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					// Paired with the ReportPropertyChanging call above: the two must name the
					// same property and come in this order around the store.
					ReportPropertyChanged("InternalKey");
					// Runs after the new value is stored and reported, so code placed in this hook
					// sees the final state.
					OnInternalKeyChanged();
				}
			}
		}
		/// <summary>
		/// Backing store for the entity key; it stays null until a non-null string is assigned
		/// through the setter.
		/// </summary>
		private global::System.String _InternalKey;
		/// <summary>
		/// Declaration only: if no other part of this partial class supplies a body, the call in
		/// the setter does nothing. Partial methods return void, so a hook can only block a change
		/// by throwing.
		/// </summary>
		partial void OnInternalKeyChanging(global::System.String value);
		partial void OnInternalKeyChanged();
	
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
				// Same content-based string check as InternalKey; assigning an identical string
				// leaves hooks and notifications silent.
				if (_NavigationKey != value)
				{
					OnNavigationKeyChanging(value);
					ReportPropertyChanging("NavigationKey");
					// The true flag lets null through, so NavigationKey can be cleared by
					// assigning null, unlike the key property.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
					OnNavigationKeyChanged();
				}
			}
		}
		/// <summary>
		/// Holds null until set; the model marks this column nullable.
		/// </summary>
		private global::System.String _NavigationKey;
		partial void OnNavigationKeyChanging(global::System.String value);
		partial void OnNavigationKeyChanged();
	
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
					OnRateStructureChanging(value);
					ReportPropertyChanging("RateStructure");
					// Stored without any check of its content: empty strings and null are both
					// accepted.
					_RateStructure = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateStructure");
					OnRateStructureChanged();
				}
			}
		}
		private global::System.String _RateStructure;
		partial void OnRateStructureChanging(global::System.String value);
		partial void OnRateStructureChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String RateCode
		{
			get
			{
				return _RateCode;
			}
			set
			{
				if (_RateCode != value)
				{
					// This hook and the others in the class work like OnInternalKeyChanging:
					// optional, void, and able to stop the assignment only by throwing.
					OnRateCodeChanging(value);
					ReportPropertyChanging("RateCode");
					_RateCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateCode");
					OnRateCodeChanged();
				}
			}
		}
		private global::System.String _RateCode;
		partial void OnRateCodeChanging(global::System.String value);
		partial void OnRateCodeChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String Description
		{
			get
			{
				return _Description;
			}
			set
			{
				if (_Description != value)
				{
					OnDescriptionChanging(value);
					ReportPropertyChanging("Description");
					// Free text with no length or content check at this layer.
					_Description = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Description");
					OnDescriptionChanged();
				}
			}
		}
		private global::System.String _Description;
		partial void OnDescriptionChanging(global::System.String value);
		partial void OnDescriptionChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String CurrencySymbol
		{
			get
			{
				return _CurrencySymbol;
			}
			set
			{
				if (_CurrencySymbol != value)
				{
					OnCurrencySymbolChanging(value);
					ReportPropertyChanging("CurrencySymbol");
					// Kept as plain text next to the decimal amounts; nothing in this class ties
					// it to Price or checks its form.
					_CurrencySymbol = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencySymbol");
					OnCurrencySymbolChanged();
				}
			}
		}
		private global::System.String _CurrencySymbol;
		partial void OnCurrencySymbolChanging(global::System.String value);
		partial void OnCurrencySymbolChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Decimal? Price
		{
			get
			{
				return _Price;
			}
			set
			{
				// Lifted comparison on decimal?: null against null is equal and skipped, while
				// null against 5 differs. Decimal equality ignores scale, so assigning 1.00m over
				// 1.0m counts as no change and the stored value keeps its scale of 1.0.
				if (_Price != value)
				{
					OnPriceChanging(value);
					ReportPropertyChanging("Price");
					// The nullable overload of SetValidValue takes no flag and accepts null, so
					// Price can be cleared after creation.
					_Price = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("Price");
					OnPriceChanged();
				}
			}
		}
		/// <summary>
		/// Null means no price has been assigned; the factory never leaves it null.
		/// </summary>
		private global::System.Decimal? _Price;
		partial void OnPriceChanging(global::System.Decimal? value);
		partial void OnPriceChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String RateStructureDescription
		{
			get
			{
				return _RateStructureDescription;
			}
			set
			{
				if (_RateStructureDescription != value)
				{
					OnRateStructureDescriptionChanging(value);
					ReportPropertyChanging("RateStructureDescription");
					// Same nullable-string handling as RateStructure; an unchanged text raises
					// nothing.
					_RateStructureDescription = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateStructureDescription");
					OnRateStructureDescriptionChanged();
				}
			}
		}
		private global::System.String _RateStructureDescription;
		partial void OnRateStructureDescriptionChanging(global::System.String value);
		partial void OnRateStructureDescriptionChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Int32? RateCodePriority
		{
			get
			{
				return _RateCodePriority;
			}
			set
			{
				// Nullable int comparison: 3 over 3 is skipped, and 0 over null is a change
				// because null is not equal to 0.
				if (_RateCodePriority != value)
				{
					OnRateCodePriorityChanging(value);
					ReportPropertyChanging("RateCodePriority");
					// No ordering or range is enforced on the priority here; negative values are
					// stored as given.
					_RateCodePriority = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("RateCodePriority");
					OnRateCodePriorityChanged();
				}
			}
		}
		private global::System.Int32? _RateCodePriority;
		partial void OnRateCodePriorityChanging(global::System.Int32? value);
		partial void OnRateCodePriorityChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Decimal? ComparisonPrice
		{
			get
			{
				return _ComparisonPrice;
			}
			set
			{
				// Same scale-insensitive decimal check as Price: 10m over 10.00m raises no
				// notifications and keeps 10.00.
				if (_ComparisonPrice != value)
				{
					OnComparisonPriceChanging(value);
					ReportPropertyChanging("ComparisonPrice");
					_ComparisonPrice = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ComparisonPrice");
					OnComparisonPriceChanged();
				}
			}
		}
		private global::System.Decimal? _ComparisonPrice;
		partial void OnComparisonPriceChanging(global::System.Decimal? value);
		partial void OnComparisonPriceChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Decimal? PriceInBaseCurrency
		{
			get
			{
				return _PriceInBaseCurrency;
			}
			set
			{
				if (_PriceInBaseCurrency != value)
				{
					OnPriceInBaseCurrencyChanging(value);
					ReportPropertyChanging("PriceInBaseCurrency");
					// Stored independently of Price; neither setter recomputes the other, so the
					// two values stay as last assigned.
					_PriceInBaseCurrency = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PriceInBaseCurrency");
					OnPriceInBaseCurrencyChanged();
				}
			}
		}
		private global::System.Decimal? _PriceInBaseCurrency;
		partial void OnPriceInBaseCurrencyChanging(global::System.Decimal? value);
		partial void OnPriceInBaseCurrencyChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.DateTime? PriceEndDate
		{
			get
			{
				return _PriceEndDate;
			}
			set
			{
				// DateTime equality compares ticks only, so the same clock time with a different
				// DateTimeKind counts as unchanged and the old Kind is kept.
				if (_PriceEndDate != value)
				{
					OnPriceEndDateChanging(value);
					ReportPropertyChanging("PriceEndDate");
					// No time-zone conversion happens here; the value is stored exactly as passed.
					_PriceEndDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PriceEndDate");
					OnPriceEndDateChanged();
				}
			}
		}
		private global::System.DateTime? _PriceEndDate;
		partial void OnPriceEndDateChanging(global::System.DateTime? value);
		partial void OnPriceEndDateChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Boolean? IsDefault
		{
			get
			{
				return _IsDefault;
			}
			set
			{
				// Three states are possible: null, true and false. Moving from null to false
				// counts as a change and fires every hook and report.
				if (_IsDefault != value)
				{
					OnIsDefaultChanging(value);
					ReportPropertyChanging("IsDefault");
					_IsDefault = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("IsDefault");
					OnIsDefaultChanged();
				}
			}
		}
		private global::System.Boolean? _IsDefault;
		partial void OnIsDefaultChanging(global::System.Boolean? value);
		partial void OnIsDefaultChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Int32? TotalFreeBadges
		{
			get
			{
				return _TotalFreeBadges;
			}
			set
			{
				if (_TotalFreeBadges != value)
				{
					OnTotalFreeBadgesChanging(value);
					ReportPropertyChanging("TotalFreeBadges");
					// Accepts any int?, including zero and negatives; no relation to NoOfUnit is
					// checked.
					_TotalFreeBadges = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("TotalFreeBadges");
					OnTotalFreeBadgesChanged();
				}
			}
		}
		private global::System.Int32? _TotalFreeBadges;
		partial void OnTotalFreeBadgesChanging(global::System.Int32? value);
		partial void OnTotalFreeBadgesChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.Int32? NoOfUnit
		{
			get
			{
				return _NoOfUnit;
			}
			set
			{
				// Null and 0 are distinct here: setting 0 over null fires the full sequence.
				if (_NoOfUnit != value)
				{
					OnNoOfUnitChanging(value);
					ReportPropertyChanging("NoOfUnit");
					_NoOfUnit = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("NoOfUnit");
					OnNoOfUnitChanged();
				}
			}
		}
		private global::System.Int32? _NoOfUnit;
		partial void OnNoOfUnitChanging(global::System.Int32? value);
		partial void OnNoOfUnitChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String PaymentFrequency
		{
			get
			{
				return _PaymentFrequency;
			}
			set
			{
				if (_PaymentFrequency != value)
				{
					OnPaymentFrequencyChanging(value);
					ReportPropertyChanging("PaymentFrequency");
					// Free-form nullable text; no set of allowed values is checked in this class.
					_PaymentFrequency = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PaymentFrequency");
					OnPaymentFrequencyChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the last scalar; like the other optional fields it starts at null.
		/// </summary>
		private global::System.String _PaymentFrequency;
		partial void OnPaymentFrequencyChanging(global::System.String value);
		partial void OnPaymentFrequencyChanged();

		#endregion

		#region Navigation Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "MtgBadgeItem")]
		public MtgBadgeItem MtgBadgeQualifiedRateList
		{
			// Each access looks the reference up again in the relationship manager by full
			// relationship name and target role; nothing is cached on this class. It returns null
			// when no MtgBadgeItem is related. DataMember includes it in data-contract output,
			// while XmlIgnore and SoapIgnore leave it out of XML and SOAP serialization.
			get
			{
				// The relationship name here carries the namespace prefix, while the attribute
				// above gives namespace and name separately; both spellings must match the model's
				// association.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "MtgBadgeItem").Value;
			}
			// Assigning Value lets the relationship manager update the association on both ends,
			// and assigning null removes the link. Unlike the scalar setters there is no equality
			// check, hook or change report here.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "MtgBadgeItem").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MtgBadgeItem> MtgBadgeQualifiedRateListReference
		{
			// Returns the EntityReference itself rather than the entity, giving access to members
			// such as Load, IsLoaded and EntityKey; Browsable(false) hides it from property grids.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "MtgBadgeItem");
			}
			// Only a non-null value is acted on, so a data-contract payload carrying a null
			// reference leaves the current one in place.
			set
			{
				// A non-null reference is handed to this entity's relationship manager under the
				// same relationship and role as MtgBadgeQualifiedRateList, so both properties then
				// read the same link.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgBadgeItem>("Milerel.DataServices.EF.Model.Base.DataModel.MtgBadgeItemMtgBadgeQualifiedRateListToPriceItem", "MtgBadgeItem", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "MtgRegCustomerProductListOutput")]
		public MtgRegCustomerProductListOutput MtgQualifiedRateList
		{
			// Same lookup pattern for a separate association whose other end is a
			// MtgRegCustomerProductListOutput.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "MtgRegCustomerProductListOutput").Value;
			}
			// Reassigning changes only this association; links held in the class's other
			// associations are unaffected.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "MtgRegCustomerProductListOutput").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MtgRegCustomerProductListOutput> MtgQualifiedRateListReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "MtgRegCustomerProductListOutput");
			}
			set
			{
				// Null is ignored here as in the other Reference setters.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "MtgRegCustomerProductListOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "MtgRegCustomerSessionProduct")]
		public MtgRegCustomerSessionProduct QualifiedRateList
		{
			// Same pattern again, for the association to MtgRegCustomerSessionProduct.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "MtgRegCustomerSessionProduct").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "MtgRegCustomerSessionProduct").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<MtgRegCustomerSessionProduct> QualifiedRateListReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "MtgRegCustomerSessionProduct");
			}
			set
			{
				// Only a non-null reference is initialized; null leaves the existing reference
				// untouched.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MtgRegCustomerSessionProductQualifiedRateListToPriceItem", "MtgRegCustomerSessionProduct", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputListPriceOptionsToPriceItem", "ProductListingDetailOutput")]
		public ProductListingDetailOutput ListPriceOptions
		{
			// ListPriceOptions, MemberPriceOptions and YourPriceOptions all target
			// ProductListingDetailOutput with the same role name, so only the relationship name
			// tells them apart. Changing one pair means editing that name in each of its string
			// literals and in its attribute.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "ProductListingDetailOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "ProductListingDetailOutput").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingDetailOutput> ListPriceOptionsReference
		{
			get
			{
				// Returns the reference for the list-price association only, not for the member or
				// your-price associations.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "ProductListingDetailOutput");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "ProductListingDetailOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputMemberPriceOptionsToPriceItem", "ProductListingDetailOutput")]
		public ProductListingDetailOutput MemberPriceOptions
		{
			// Linked independently of ListPriceOptions: one PriceItem can be tied to one output
			// under the list association and to another, or the same, under the member
			// association.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "ProductListingDetailOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "ProductListingDetailOutput").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingDetailOutput> MemberPriceOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "ProductListingDetailOutput");
			}
			set
			{
				// Same null rule as the other Reference setters.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "ProductListingDetailOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputYourPriceOptionsToPriceItem", "ProductListingDetailOutput")]
		public ProductListingDetailOutput YourPriceOptions
		{
			// Third of the three ProductListingDetailOutput associations, distinguished only by
			// its relationship name.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "ProductListingDetailOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "ProductListingDetailOutput").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingDetailOutput> YourPriceOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "ProductListingDetailOutput");
			}
			set
			{
				// A non-null reference is attached under the your-price association; null is
				// ignored.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "ProductListingDetailOutput", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemListPriceRateOptionsToPriceItem", "ProductListingItem")]
		public ProductListingItem ListPriceRateOptions
		{
			// Same three-way split as the ProductListingDetailOutput properties, here against
			// ProductListingItem with three associations of its own.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "ProductListingItem").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "ProductListingItem").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingItem> ListPriceRateOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "ProductListingItem");
			}
			set
			{
				// Null is ignored; a non-null value is attached under the list-price-rate
				// association.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "ProductListingItem", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemMemberPriceRateOptionsToPriceItem", "ProductListingItem")]
		public ProductListingItem MemberPriceRateOptions
		{
			// Member-price counterpart against ProductListingItem; set independently of the list
			// and your-price links.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "ProductListingItem").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "ProductListingItem").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingItem> MemberPriceRateOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "ProductListingItem");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "ProductListingItem", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemYourPriceRateOptionsToPriceItem", "ProductListingItem")]
		public ProductListingItem YourPriceRateOptions
		{
			// Your-price counterpart against ProductListingItem, again separated only by
			// relationship name.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "ProductListingItem").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "ProductListingItem").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductListingItem> YourPriceRateOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "ProductListingItem");
			}
			set
			{
				// Only non-null references are initialized.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "ProductListingItem", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductOptionSetupYourRateOptionsToPriceItem", "ProductOptionSetup")]
		public ProductOptionSetup YourRateOptions
		{
			// The only association to ProductOptionSetup; this class has no list or member
			// counterpart for it.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "ProductOptionSetup").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "ProductOptionSetup").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductOptionSetup> YourRateOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "ProductOptionSetup");
			}
			set
			{
				// Null leaves the existing ProductOptionSetup reference as it is.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "ProductOptionSetup", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "ProductRelatedDetails")]
		public ProductRelatedDetails RelatedListPriceOptions
		{
			// First of three further associations, all to ProductRelatedDetails with the same role
			// name and separated only by relationship name.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "ProductRelatedDetails").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "ProductRelatedDetails").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductRelatedDetails> RelatedListPriceOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "ProductRelatedDetails");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "ProductRelatedDetails", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "ProductRelatedDetails")]
		public ProductRelatedDetails RelatedMemberPriceOptions
		{
			// Member-price association to ProductRelatedDetails, independent of the list-price one
			// above.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "ProductRelatedDetails").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "ProductRelatedDetails").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductRelatedDetails> RelatedMemberPriceOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "ProductRelatedDetails");
			}
			set
			{
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "ProductRelatedDetails", value);
				}
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "ProductRelatedDetails")]
		public ProductRelatedDetails RelatedYourPriceOptions
		{
			// Your-price association to ProductRelatedDetails; reassigning it does not touch the
			// other two.
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "ProductRelatedDetails").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "ProductRelatedDetails").Value = value;
			}
		}
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMemberAttribute()]
		public EntityReference<ProductRelatedDetails> RelatedYourPriceOptionsReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "ProductRelatedDetails");
			}
			set
			{
				// As in every Reference setter here, only a non-null value reaches the
				// relationship manager.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "ProductRelatedDetails", value);
				}
			}
		}

		#endregion

	}
}

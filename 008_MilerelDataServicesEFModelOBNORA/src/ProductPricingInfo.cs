/*
 * Holds one product pricing row as an entity object that carries Entity Framework mapping
 * attributes and can be serialized as a data contract. Five properties form the composite entity
 * key and reject null strings, while the other seven are nullable. CreateProductPricingInfo fills
 * a new instance through the same property setters a caller would use, so the null checks and
 * change reports also run during construction. Each setter first compares against the stored value
 * and does nothing if it is equal; otherwise it brackets the write between the inherited changing
 * and changed reports.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// IsReference=true makes the data contract serializer keep object identity: an instance
	/// reached twice in one graph is written once and then referenced, not copied.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductPricingInfo")]
	[Serializable()]
	[System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ProductPricingInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		/// <summary>
		/// Assigns through the public setters rather than the backing fields. A null passed for any
		/// of the four key strings therefore makes StructuralObject.SetValidValue throw partway
		/// through, and the half-filled instance is dropped. For example, with RateCodeString null,
		/// ProductId and RateStructureString are already set when the exception occurs.
		/// </summary>
		public static ProductPricingInfo CreateProductPricingInfo(long ProductId, string RateStructureString, string RateCodeString, string RateCodeDescription, string CurrencyCodeString, string CurrencySymbol, decimal Price, string DefaultWebRate, string FormattedPrice, int SortOrder, int NumberOfMonths, string ProrateAmountFlag)
		{
			Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductPricingInfo productPricingInfo = new Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductPricingInfo();
			// A fresh instance starts with ProductId 0, so passing 0 here fails the equality check
			// in the setter and raises no change reports; any other value raises both.
			productPricingInfo.ProductId = ProductId;
			productPricingInfo.RateStructureString = RateStructureString;
			productPricingInfo.RateCodeString = RateCodeString;
			productPricingInfo.RateCodeDescription = RateCodeDescription;
			productPricingInfo.CurrencyCodeString = CurrencyCodeString;
			productPricingInfo.CurrencySymbol = CurrencySymbol;
			// Price, SortOrder and NumberOfMonths are taken as non-nullable values and widened
			// implicitly to their nullable properties, so this factory never leaves them null.
			// Callers must assign null through the properties afterward.
			productPricingInfo.Price = Price;
			productPricingInfo.DefaultWebRate = DefaultWebRate;
			productPricingInfo.FormattedPrice = FormattedPrice;
			productPricingInfo.SortOrder = SortOrder;
			productPricingInfo.NumberOfMonths = NumberOfMonths;
			productPricingInfo.ProrateAmountFlag = ProrateAmountFlag;
			return productPricingInfo;
		}

		/// <summary>
		/// ProductId and the next four string properties together make up the entity key
		/// (EntityKeyProperty=true), so only their combination has to be unique.
		/// </summary>
		private long _ProductId;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public long ProductId
		{
			get
			{
				return _ProductId;
			}
			set
			{
				// Skipping equal values means assigning the same value again raises no changing or
				// changed report.
				if (_ProductId != value)
				{
					this.ReportPropertyChanging("ProductId");
					// For a value type, SetValidValue returns its argument unchanged, so this line
					// only stores the value.
					_ProductId = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ProductId");
				}
			}
		}
		private string _RateStructureString;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string RateStructureString
		{
			get
			{
				return _RateStructureString;
			}
			set
			{
				if (_RateStructureString != value)
				{
					this.ReportPropertyChanging("RateStructureString");
					// Passing false marks the string as non-nullable: SetValidValue throws a
					// ConstraintException on null, and the field and change reports are left as
					// they were. An empty string is accepted.
					_RateStructureString = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("RateStructureString");
				}
			}
		}
		private string _RateCodeString;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string RateCodeString
		{
			get
			{
				return _RateCodeString;
			}
			set
			{
				if (_RateCodeString != value)
				{
					this.ReportPropertyChanging("RateCodeString");
					_RateCodeString = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("RateCodeString");
				}
			}
		}
		private string _RateCodeDescription;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string RateCodeDescription
		{
			get
			{
				return _RateCodeDescription;
			}
			set
			{
				if (_RateCodeDescription != value)
				{
					this.ReportPropertyChanging("RateCodeDescription");
					_RateCodeDescription = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("RateCodeDescription");
				}
			}
		}
		private string _CurrencyCodeString;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string CurrencyCodeString
		{
			get
			{
				return _CurrencyCodeString;
			}
			set
			{
				if (_CurrencyCodeString != value)
				{
					this.ReportPropertyChanging("CurrencyCodeString");
					_CurrencyCodeString = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CurrencyCodeString");
				}
			}
		}
		/// <summary>
		/// From here on the properties are outside the key and nullable; passing true to
		/// SetValidValue lets null through.
		/// </summary>
		private string _CurrencySymbol;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public string CurrencySymbol
		{
			get
			{
				return _CurrencySymbol;
			}
			set
			{
				if (_CurrencySymbol != value)
				{
					this.ReportPropertyChanging("CurrencySymbol");
					_CurrencySymbol = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("CurrencySymbol");
				}
			}
		}
		private Nullable<decimal> _Price;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<decimal> Price
		{
			get
			{
				return _Price;
			}
			set
			{
				// The lifted comparison treats two nulls as equal and null versus any number as
				// different, so setting null over 9.99 raises both reports, but setting null over
				// null raises neither.
				if (_Price != value)
				{
					this.ReportPropertyChanging("Price");
					_Price = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Price");
				}
			}
		}
		private string _DefaultWebRate;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public string DefaultWebRate
		{
			get
			{
				return _DefaultWebRate;
			}
			set
			{
				if (_DefaultWebRate != value)
				{
					this.ReportPropertyChanging("DefaultWebRate");
					_DefaultWebRate = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("DefaultWebRate");
				}
			}
		}
		private string _FormattedPrice;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public string FormattedPrice
		{
			get
			{
				return _FormattedPrice;
			}
			set
			{
				if (_FormattedPrice != value)
				{
					this.ReportPropertyChanging("FormattedPrice");
					_FormattedPrice = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("FormattedPrice");
				}
			}
		}
		private Nullable<int> _SortOrder;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<int> SortOrder
		{
			get
			{
				return _SortOrder;
			}
			set
			{
				if (_SortOrder != value)
				{
					this.ReportPropertyChanging("SortOrder");
					_SortOrder = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("SortOrder");
				}
			}
		}
		private Nullable<int> _NumberOfMonths;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<int> NumberOfMonths
		{
			get
			{
				return _NumberOfMonths;
			}
			set
			{
				if (_NumberOfMonths != value)
				{
					this.ReportPropertyChanging("NumberOfMonths");
					_NumberOfMonths = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("NumberOfMonths");
				}
			}
		}
		private string _ProrateAmountFlag;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public string ProrateAmountFlag
		{
			get
			{
				return _ProrateAmountFlag;
			}
			set
			{
				if (_ProrateAmountFlag != value)
				{
					this.ReportPropertyChanging("ProrateAmountFlag");
					_ProrateAmountFlag = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("ProrateAmountFlag");
				}
			}
		}
	}
}

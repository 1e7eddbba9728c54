/*
 * Holds eight values (two keys, a customer identifier pair, an optional count and three further
 * strings) as an Entity Framework entity type. The static factory does not fill the fields
 * directly; it assigns each argument through the matching property setter. Every value therefore
 * goes through the same equality check, null rule and notification sequence as a later assignment.
 * Each setter calls, in order, its Changing hook, ReportPropertyChanging,
 * StructuralObject.SetValidValue, ReportPropertyChanged and its Changed hook. The private backing
 * fields are the only state.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	[Serializable()]
	[DataContract(IsReference = true)]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusHistoricalOrderInput")]
	public partial class GetCusHistoricalOrderInput : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
		/// Create a new GetCusHistoricalOrderInput object.
		/// </summary>
		/// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
		/// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
		/// <param name="TopCount">Initial value of the TopCount property.</param>
		/// <param name="SortBy">Initial value of the SortBy property.</param>
		/// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
		/// <param name="RateStructures">Initial value of the RateStructures property.</param>
		public static GetCusHistoricalOrderInput CreateGetCusHistoricalOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String SortBy, global::System.String CurrencyCode, global::System.String RateStructures)
		{
			// A fresh instance has null in every string field, null in TopCount and 0 in
			// SubCustomerID. Each setter below compares against these starting values.
			GetCusHistoricalOrderInput getCusHistoricalOrderInput = new GetCusHistoricalOrderInput();
			// A null key equals the fresh null field, so the setter returns without reaching
			// SetValidValue and nothing is thrown here. A non-null key such as "K1" is checked and
			// stored.
			getCusHistoricalOrderInput.InternalKey = InternalKey;
			getCusHistoricalOrderInput.NavigationKey = NavigationKey;
			getCusHistoricalOrderInput.MasterCustomerID = MasterCustomerID;
			// An argument of 0 matches the default field, so no hooks or notifications fire for
			// it. An argument of 5 runs the whole sequence.
			getCusHistoricalOrderInput.SubCustomerID = SubCustomerID;
			// The Int32 argument converts implicitly to Nullable<Int32>, so after the factory
			// TopCount always holds a number. It becomes null only through a later direct
			// assignment.
			getCusHistoricalOrderInput.TopCount = TopCount;
			getCusHistoricalOrderInput.SortBy = SortBy;
			getCusHistoricalOrderInput.CurrencyCode = CurrencyCode;
			getCusHistoricalOrderInput.RateStructures = RateStructures;
			// The instance is returned unattached; placing it in a context is left to the caller.
			return getCusHistoricalOrderInput;
		}

		#endregion

		#region Primitive Properties
	
		/// <summary>
		/// There are no comments for InternalKey in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
		[DataMember()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String != compares contents, so assigning "A" over "A" skips both hooks and both
				// notifications.
				if (_InternalKey != value)
				{
					// Receives the incoming value before anything is reported. If no other part of
					// this partial class implements the method, the call does nothing.
					OnInternalKeyChanging(value);
					// This is reported before the store so that change tracking and listeners can
					// still see the old value.
					ReportPropertyChanging("InternalKey");
					// The false flag makes SetValidValue throw ConstraintException for null.
					// Because the throw comes after ReportPropertyChanging, a rejected null leaves
					// a changing notice with no matching changed notice, and the old value stays
					// in place.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
					OnInternalKeyChanged();
				}
			}
		}
		/// <summary>
		/// Backing field for the entity key, which is the only property here marked
		/// EntityKeyProperty.
		/// </summary>
		private global::System.String _InternalKey;
		/// <summary>
		/// Optional hook that can inspect the value before it is stored; it cannot replace that
		/// value.
		/// </summary>
		partial void OnInternalKeyChanging(global::System.String value);
		partial void OnInternalKeyChanged();

		/// <summary>
		/// There are no comments for NavigationKey in the schema.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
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
					OnNavigationKeyChanging(value);
					ReportPropertyChanging("NavigationKey");
					// Passing true lets null through, so NavigationKey can be cleared after it has
					// been set.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
					OnNavigationKeyChanged();
				}
			}
		}
		private global::System.String _NavigationKey;
		partial void OnNavigationKeyChanging(global::System.String value);
		partial void OnNavigationKeyChanged();

		/// <summary>
		///Customer / Company Account Numbers
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
		[DataMember()]
		public global::System.String MasterCustomerID
		{
			get
			{
				return _MasterCustomerID;
			}
			set
			{
				if (_MasterCustomerID != value)
				{
					OnMasterCustomerIDChanging(value);
					ReportPropertyChanging("MasterCustomerID");
					// Passing true means SetValidValue returns null unchanged, so this setter
					// accepts a null identifier.
					_MasterCustomerID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerID");
					OnMasterCustomerIDChanged();
				}
			}
		}
		private global::System.String _MasterCustomerID;
		partial void OnMasterCustomerIDChanging(global::System.String value);
		partial void OnMasterCustomerIDChanged();

		/// <summary>
		///Individual  Account Numbers
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
		[DataMember()]
		public global::System.Int16 SubCustomerID
		{
			get
			{
				return _SubCustomerID;
			}
			set
			{
				if (_SubCustomerID != value)
				{
					OnSubCustomerIDChanging(value);
					ReportPropertyChanging("SubCustomerID");
					// The value-type overload returns the Int16 as given; no range check is made,
					// so negative values are stored too.
					_SubCustomerID = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerID");
					OnSubCustomerIDChanged();
				}
			}
		}
		private global::System.Int16 _SubCustomerID;
		partial void OnSubCustomerIDChanging(global::System.Int16 value);
		partial void OnSubCustomerIDChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
		[DataMember()]
		public Nullable<global::System.Int32> TopCount
		{
			get
			{
				return _TopCount;
			}
			set
			{
				// The comparison is lifted over Nullable: null against null counts as equal and
				// skips the body, while null against 10, or 10 against 20, runs it.
				if (_TopCount != value)
				{
					OnTopCountChanging(value);
					ReportPropertyChanging("TopCount");
					// A null TopCount is stored as null; the property does not substitute any
					// default.
					_TopCount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("TopCount");
					OnTopCountChanged();
				}
			}
		}
		private Nullable<global::System.Int32> _TopCount;
		partial void OnTopCountChanging(Nullable<global::System.Int32> value);
		partial void OnTopCountChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
		[DataMember()]
		public global::System.String SortBy
		{
			get
			{
				return _SortBy;
			}
			set
			{
				if (_SortBy != value)
				{
					OnSortByChanging(value);
					ReportPropertyChanging("SortBy");
					// Null is accepted here, so a cleared SortBy reaches consumers as null rather
					// than as an empty string.
					_SortBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("SortBy");
					OnSortByChanged();
				}
			}
		}
		private global::System.String _SortBy;
		partial void OnSortByChanging(global::System.String value);
		partial void OnSortByChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
		[DataMember()]
		public global::System.String CurrencyCode
		{
			get
			{
				return _CurrencyCode;
			}
			set
			{
				if (_CurrencyCode != value)
				{
					OnCurrencyCodeChanging(value);
					ReportPropertyChanging("CurrencyCode");
					// As with the other optional strings, the value is stored unchanged and no
					// length or format check is made.
					_CurrencyCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CurrencyCode");
					OnCurrencyCodeChanged();
				}
			}
		}
		private global::System.String _CurrencyCode;
		partial void OnCurrencyCodeChanging(global::System.String value);
		partial void OnCurrencyCodeChanged();

		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
		[DataMember()]
		public global::System.String RateStructures
		{
			get
			{
				return _RateStructures;
			}
			set
			{
				if (_RateStructures != value)
				{
					OnRateStructuresChanging(value);
					ReportPropertyChanging("RateStructures");
					// Stored exactly as given; any interpretation of the string is left to
					// whatever reads it.
					_RateStructures = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RateStructures");
					OnRateStructuresChanged();
				}
			}
		}
		private global::System.String _RateStructures;
		partial void OnRateStructuresChanging(global::System.String value);
		/// <summary>
		/// This is the last hook; it runs only after ReportPropertyChanged, when the new value is
		/// already visible.
		/// </summary>
		partial void OnRateStructuresChanged();
		#endregion

	}
}

/*
 * Carries the parameters of a suggested-profile request as an Entity Framework object-layer
 * entity: a required string key, an optional navigation key and customer identifiers, an optional
 * row limit, and roles, currency and rate-structure strings. The static factory builds an instance
 * by assigning each argument through its property setter, so a bad key fails there as it would on
 * any later assignment. Every setter first compares the new value with the stored one, and only on
 * a difference reports the change as pending, runs StructuralObject.SetValidValue, stores the
 * result and reports the change as done. Attributes mark the type for binary, data-contract and
 * XML serialization; it holds no related entities.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetProfileSuggestedInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProfileSuggestedInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetProfileSuggestedInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="topCount">Initial value of the TopCount property.</param>
        /// <param name="roles">Initial value of the Roles property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="rateStructures">Initial value of the RateStructures property.</param>
        public static GetProfileSuggestedInput CreateGetProfileSuggestedInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int16 subCustomerID, global::System.Int32 topCount, global::System.String roles, global::System.String currencyCode, global::System.String rateStructures)
        {
            // The key is assigned first, so a null internalKey throws before the rest are set; the
            // Int16 and Int32 arguments widen to nullable types, so SubCustomerID and TopCount are
            // never null right after this call.
            GetProfileSuggestedInput getProfileSuggestedInput = new GetProfileSuggestedInput();
            getProfileSuggestedInput.InternalKey = internalKey;
            getProfileSuggestedInput.NavigationKey = navigationKey;
            getProfileSuggestedInput.MasterCustomerID = masterCustomerID;
            getProfileSuggestedInput.SubCustomerID = subCustomerID;
            getProfileSuggestedInput.TopCount = topCount;
            getProfileSuggestedInput.Roles = roles;
            getProfileSuggestedInput.CurrencyCode = currencyCode;
            getProfileSuggestedInput.RateStructures = rateStructures;
            return getProfileSuggestedInput;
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
                // Null only on an instance created with new and never assigned, because the setter
                // below refuses null.
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so an equal key is skipped with no
                // notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw for null; the changing notification
                    // has already gone out and the changed one is skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; written only by the setter.
        /// </summary>
        private global::System.String _InternalKey;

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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    this.ReportPropertyChanging("MasterCustomerID");
                    // Passing true accepts null, so the master customer can be left unset.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int16? SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on Int16?: stored null against 0 is a change; equal numbers,
                // or null against null, raise nothing.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    // SetValidValue hands a value-type argument back unchanged.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int16? _SubCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TopCount
        {
            get
            {
                // Null when never assigned on an instance made with new; the factory always fills
                // it.
                return _TopCount;
            }
            set
            {
                // Lifted Int32? inequality, so replacing null with a number, or a number with
                // null, is reported as a change.
                if (_TopCount != value)
                {
                    this.ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Int32? _TopCount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Roles
        {
            get
            {
                // Returns whatever string was last accepted by the setter, null included.
                return _Roles;
            }
            set
            {
                // Contents comparison: assigning an identical roles string raises no
                // notifications.
                if (_Roles != value)
                {
                    this.ReportPropertyChanging("Roles");
                    // Passing true lets null through, so this setter never throws.
                    _Roles = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Roles");
                }
            }
        }
        /// <summary>
        /// Backing field written only through the setter.
        /// </summary>
        private global::System.String _Roles;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Same contents comparison: an unchanged currency code is skipped.
                if (_CurrencyCode != value)
                {
                    this.ReportPropertyChanging("CurrencyCode");
                    // Passing true accepts null without an exception.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                // An identical rate-structures string is skipped with no notifications.
                if (_RateStructures != value)
                {
                    this.ReportPropertyChanging("RateStructures");
                    // Passing true accepts null, so the stored value may be null.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructures");
                }
            }
        }
        /// <summary>
        /// Backing field written only through the setter.
        /// </summary>
        private global::System.String _RateStructures;

        #endregion
    }
}

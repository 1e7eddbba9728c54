/*
 * Holds the filters for a donation-history request as an Entity Framework entity that can also be
 * serialized through WCF data contracts. They are a billing customer, an optional sub-id, an
 * order-date window and a product type code. Every property except InternalKey is nullable, and
 * the factory assigns each one through its setter, so validation and notifications apply from
 * construction on. A setter acts only when the value differs from the stored one, wrapping the
 * store in ReportPropertyChanging and ReportPropertyChanged. InternalKey is the entity key and the
 * only value whose setter rejects null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel {    
    /// <summary>
    /// IsReference=true keeps object identity in data-contract output, and EdmEntityType maps the
    /// class to the GetCusDonationHistoryInput model type.
    /// </summary>
    [Serializable()]    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCusDonationHistoryInput")]    
    [DataContractAttribute(IsReference=true)]    
    public class GetCusDonationHistoryInput : BusinessEntity {        
        private string _InternalKey;
        private string _NavigationKey;
        private string _BillMasterCustomerId;
        /// <summary>
        /// The sub-id and both date bounds are Nullable so that a filter can be left unset (null)
        /// rather than forced to 0 or DateTime.MinValue.
        /// </summary>
        private System.Nullable<int> _BillSubCustomerId;
        private System.Nullable<System.DateTime> _OrderDateFrom;
        private System.Nullable<System.DateTime> _OrderDateTo;
        private string _ProductTypeCode;
        /// <summary>
        /// Create a new GetCusDonationHistoryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="OrderDateFrom">Initial value of the OrderDateFrom property.</param>
        /// <param name="OrderDateTo">Initial value of the OrderDateTo property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        public static GetCusDonationHistoryInput CreateGetCusDonationHistoryInput(string InternalKey, string NavigationKey, string BillMasterCustomerId, int BillSubCustomerId, System.DateTime OrderDateFrom, System.DateTime OrderDateTo, string ProductTypeCode) {
            // The factory parameters for the sub-id and both dates are non-nullable, and each is
            // implicitly wrapped when assigned. An object built here therefore has all three set.
            // To leave one unset, assign null to the property afterwards.
            GetCusDonationHistoryInput getCusDonationHistoryInput = new GetCusDonationHistoryInput();
            getCusDonationHistoryInput.InternalKey = InternalKey;
            getCusDonationHistoryInput.NavigationKey = NavigationKey;
            getCusDonationHistoryInput.BillMasterCustomerId = BillMasterCustomerId;
            // The int argument converts to Nullable<int> with HasValue true. For example, passing
            // 0 stores 0, not null.
            getCusDonationHistoryInput.BillSubCustomerId = BillSubCustomerId;
            getCusDonationHistoryInput.OrderDateFrom = OrderDateFrom;
            getCusDonationHistoryInput.OrderDateTo = OrderDateTo;
            getCusDonationHistoryInput.ProductTypeCode = ProductTypeCode;
            return getCusDonationHistoryInput;
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]        
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String != compares content, so setting the same key text again is a no-op with
                // no notifications.
                if ((_InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException on null, so
                    // the key can never be stored as null. The other string setters pass true and
                    // accept null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public string NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if ((_NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public string BillMasterCustomerId {
            get {
                return _BillMasterCustomerId;
            }
            set {
                if ((_BillMasterCustomerId != value)) {
                    this.ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public System.Nullable<int> BillSubCustomerId {
            get {
                return _BillSubCustomerId;
            }
            set {
                // Lifted comparison on Nullable<int>: null over 3 or 3 over null counts as a
                // change, while 3 over 3 or null over null is skipped.
                if ((_BillSubCustomerId != value)) {
                    this.ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public System.Nullable<System.DateTime> OrderDateFrom {
            get {
                return _OrderDateFrom;
            }
            set {
                // Lifted DateTime comparison: a null bound versus a set bound counts as a change.
                // Two set bounds compare by ticks, so a value differing only in Kind is treated as
                // equal and is not stored.
                if ((_OrderDateFrom != value)) {
                    this.ReportPropertyChanging("OrderDateFrom");
                    _OrderDateFrom = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderDateFrom");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public System.Nullable<System.DateTime> OrderDateTo {
            get {
                return _OrderDateTo;
            }
            set {
                // This setter stores the upper bound as given, without comparing it with
                // OrderDateFrom. A window whose start is later than its end is accepted here.
                if ((_OrderDateTo != value)) {
                    this.ReportPropertyChanging("OrderDateTo");
                    _OrderDateTo = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderDateTo");
                }
            }
        }
        [DataMemberAttribute()]        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]        
        public string ProductTypeCode {
            get {
                return _ProductTypeCode;
            }
            set {
                // Passing true to SetValidValue lets a null product type code be stored.
                if ((_ProductTypeCode != value)) {
                    this.ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductTypeCode");
                }
            }
        }}}

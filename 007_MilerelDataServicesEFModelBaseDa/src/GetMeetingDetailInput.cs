/*
 * Defines an Entity Framework entity type holding a flat set of scalar values under a required
 * string key: a navigation key, a product number, a master and sub customer identifier, short and
 * long language values, a currency code, rate structures and a session-product flag. It has no
 * relationships, and each property keeps its value in its own private field. Every setter compares
 * with the stored field, reports the change as starting, stores the value through
 * StructuralObject.SetValidValue and reports it as finished, so assigning an equal value is
 * silent. The static factory builds an instance by calling those setters in declaration order.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    
    /// <summary>
    /// IsReference=true makes data contract serialization keep object identity, so one instance
    /// referenced twice in a graph is written once.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingDetailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingDetailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key and the only property marked non-nullable. Every other
        /// scalar here is nullable in both the model attribute and the CLR type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Value comparison on strings means re-assigning the same text raises no
                // notifications. A fresh instance's null field also equals a null assignment,
                // which then skips the null check.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False as the flag makes SetValidValue throw ConstraintException on null. The
                    // changing report has already been made when that happens, but the field and
                    // the changed report are not reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        private global::System.String _NavigationKey;
        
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
                    // The changing and changed reports bracket the write in that order, so
                    // anything tracking the property sees the old value before the new one.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// ProductID is a nullable long; null and 0 compare as different under the lifted !=, so
        /// moving from null to 0 is reported.
        /// </summary>
        private Nullable<global::System.Int64> _ProductID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// MasterCustomerID is a nullable string, and SetValidValue with true checks nothing about
        /// its content.
        /// </summary>
        private global::System.String _MasterCustomerID;
        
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
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        /// <summary>
        /// SubCustomerID is a nullable short stored next to MasterCustomerID; nothing here requires
        /// one to be set when the other is.
        /// </summary>
        private Nullable<global::System.Int16> _SubCustomerID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// LanguageShort and LanguageLong are separate free strings. Neither setter checks format
        /// or length, or that the two agree.
        /// </summary>
        private global::System.String _LanguageShort;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageShort
        {
            get
            {
                return _LanguageShort;
            }
            set
            {
                if (_LanguageShort != value)
                {
                    ReportPropertyChanging("LanguageShort");
                    _LanguageShort = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageShort");
                }
            }
        }
        private global::System.String _LanguageLong;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageLong
        {
            get
            {
                return _LanguageLong;
            }
            set
            {
                if (_LanguageLong != value)
                {
                    ReportPropertyChanging("LanguageLong");
                    _LanguageLong = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageLong");
                }
            }
        }
        /// <summary>
        /// CurrencyCode is stored as given. Only null is considered by SetValidValue, and with true
        /// as the flag null is accepted.
        /// </summary>
        private global::System.String _CurrencyCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        /// <summary>
        /// RateStructures is held as a single string; this class does not parse or split it.
        /// </summary>
        private global::System.String _RateStructures;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        /// <summary>
        /// IsSessionProduct has three states: true, false or null. The lifted != treats null and
        /// false as different, so going from null to false is reported as a change.
        /// </summary>
        private Nullable<global::System.Boolean> _IsSessionProduct;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsSessionProduct
        {
            get
            {
                return _IsSessionProduct;
            }
            set
            {
                if (_IsSessionProduct != value)
                {
                    ReportPropertyChanging("IsSessionProduct");
                    // The nullable overload of SetValidValue has no nullability flag and passes
                    // every value through, null included.
                    _IsSessionProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSessionProduct");
                }
            }
        }
    
        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="LanguageShort">Initial value of the LanguageShort property.</param>
        /// <param name="LanguageLong">Initial value of the LanguageLong property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="IsSessionProduct">Initial value of the IsSessionProduct property.</param>
        public static GetMeetingDetailInput CreateGetMeetingDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String LanguageShort, global::System.String LanguageLong, global::System.String CurrencyCode, global::System.String RateStructures, global::System.Boolean IsSessionProduct)
        {
            // The factory takes non-nullable ProductID, SubCustomerID and IsSessionProduct
            // parameters, so an instance it creates always has those three set. Getting null in
            // any of them takes a setter call after creation.
            GetMeetingDetailInput getMeetingDetailInput = new GetMeetingDetailInput();
            // Assignments go through the setters, so each one is compared, validated and reported.
            // A null key on this new object equals its null field and is left as null with no
            // exception.
            getMeetingDetailInput.InternalKey = InternalKey;
            getMeetingDetailInput.NavigationKey = NavigationKey;
            getMeetingDetailInput.ProductID = ProductID;
            getMeetingDetailInput.MasterCustomerID = MasterCustomerID;
            getMeetingDetailInput.SubCustomerID = SubCustomerID;
            getMeetingDetailInput.LanguageShort = LanguageShort;
            getMeetingDetailInput.LanguageLong = LanguageLong;
            getMeetingDetailInput.CurrencyCode = CurrencyCode;
            getMeetingDetailInput.RateStructures = RateStructures;
            getMeetingDetailInput.IsSessionProduct = IsSessionProduct;
            return getMeetingDetailInput;
        }

        #endregion

    
    }
}

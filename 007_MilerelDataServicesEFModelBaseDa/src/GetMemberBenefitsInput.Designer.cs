using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberBenefitsInput")]
    public partial class GetMemberBenefitsInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberBenefitsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="LanguageCode">Initial value of the LanguageCode property.</param>
        public static GetMemberBenefitsInput CreateGetMemberBenefitsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MembershipProductId, global::System.String RateStructure, global::System.String RateCode, global::System.String LanguageCode)
        {
            GetMemberBenefitsInput getMemberBenefitsInput = new GetMemberBenefitsInput();
            getMemberBenefitsInput.InternalKey = InternalKey;
            getMemberBenefitsInput.NavigationKey = NavigationKey;
            getMemberBenefitsInput.MembershipProductId = MembershipProductId;
            getMemberBenefitsInput.RateStructure = RateStructure;
            getMemberBenefitsInput.RateCode = RateCode;
            getMemberBenefitsInput.LanguageCode = LanguageCode;
            return getMemberBenefitsInput;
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MembershipProductId
        {
            get
            {
                return _MembershipProductId;
            }
            set
            {
                if (_MembershipProductId != value)
                {
                    OnMembershipProductIdChanging(value);
                    ReportPropertyChanging("MembershipProductId");
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                    OnMembershipProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MembershipProductId;
        partial void OnMembershipProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnMembershipProductIdChanged();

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
        public global::System.String LanguageCode
        {
            get
            {
                return _LanguageCode;
            }
            set
            {
                if (_LanguageCode != value)
                {
                    OnLanguageCodeChanging(value);
                    ReportPropertyChanging("LanguageCode");
                    _LanguageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageCode");
                    OnLanguageCodeChanged();
                }
            }
        }
        private global::System.String _LanguageCode;
        partial void OnLanguageCodeChanging(global::System.String value);
        partial void OnLanguageCodeChanged();
        #endregion

        #region Navigation Properties
    
        #endregion

    }
}

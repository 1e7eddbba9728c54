/*
 * Defines the OBNORACustomerDemographics entity for an Entity Framework ObjectContext model: a
 * non-null InternalKey as its only entity key, plus nullable NavigationKey, DemographicCode and
 * DemographicSubCode strings. Each setter compares the new value with the field and, on a change,
 * calls a partial Changing hook, reports the change, validates and stores, reports completion and
 * calls a partial Changed hook.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORACustomerDemographics")]
    public partial class OBNORACustomerDemographics : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OBNORACustomerDemographics object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DemographicCode">Initial value of the DemographicCode property.</param>
        /// <param name="DemographicSubCode">Initial value of the DemographicSubCode property.</param>
        public static OBNORACustomerDemographics CreateOBNORACustomerDemographics(global::System.String InternalKey, global::System.String NavigationKey, global::System.String DemographicCode, global::System.String DemographicSubCode)
        {
            // Values are assigned through the setters. Because the new object's fields are all
            // null, any null argument matches its field and is skipped. That includes a null
            // InternalKey, so its non-null validation never runs here.
            OBNORACustomerDemographics obnoRaCustomerDemographics = new OBNORACustomerDemographics();
            obnoRaCustomerDemographics.InternalKey = InternalKey;
            obnoRaCustomerDemographics.NavigationKey = NavigationKey;
            obnoRaCustomerDemographics.DemographicCode = DemographicCode;
            obnoRaCustomerDemographics.DemographicSubCode = DemographicSubCode;
            return obnoRaCustomerDemographics;
        }

        #endregion

        /// <summary>
        /// InternalKey is the entity key, and setting it to null after construction throws from
        /// SetValidValue because false is passed.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // String != compares contents, so an equal NavigationKey causes no notifications.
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
        /// DemographicCode and DemographicSubCode are stored separately. No check ties a sub-code
        /// to its code, so a sub-code can be set while the code is null.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DemographicCode
        {
            get
            {
                return _DemographicCode;
            }
            set
            {
                if (_DemographicCode != value)
                {
                    OnDemographicCodeChanging(value);
                    ReportPropertyChanging("DemographicCode");
                    _DemographicCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DemographicCode");
                    OnDemographicCodeChanged();
                }
            }
        }
        private global::System.String _DemographicCode;
        partial void OnDemographicCodeChanging(global::System.String value);
        partial void OnDemographicCodeChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DemographicSubCode
        {
            get
            {
                return _DemographicSubCode;
            }
            set
            {
                if (_DemographicSubCode != value)
                {
                    OnDemographicSubCodeChanging(value);
                    ReportPropertyChanging("DemographicSubCode");
                    // Passing true allows null, so the sub-code can be cleared on its own.
                    _DemographicSubCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DemographicSubCode");
                    OnDemographicSubCodeChanged();
                }
            }
        }
        private global::System.String _DemographicSubCode;
        partial void OnDemographicSubCodeChanging(global::System.String value);
        partial void OnDemographicSubCodeChanged();
    }
}

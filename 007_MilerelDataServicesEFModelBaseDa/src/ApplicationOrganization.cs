// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ApplicationOrganization")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class ApplicationOrganization : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Factory Method
        
        /// <summary>
        /// Create a new ApplicationOrganization object.
        /// </summary>
        public static ApplicationOrganization CreateApplicationOrganization(global::System.String OrganizationId, global::System.String DefaultCountryCode, global::System.String CurrencyCode)
        {
            // Each assignment below goes through its property setter, so the partial hooks and
            // change reports run during construction too. A new object's fields start as null, so
            // a null argument equals the current value. The setter then stops at its inequality
            // check, and that field stays null without any report. For OrganizationId this also
            // means the non-null check in SetValidValue is never reached.
            ApplicationOrganization applicationOrganization = new ApplicationOrganization();
            applicationOrganization.OrganizationId = OrganizationId;
            applicationOrganization.DefaultCountryCode = DefaultCountryCode;
            applicationOrganization.CurrencyCode = CurrencyCode;
            return applicationOrganization;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string, or null
                // over null, skips the hooks, the change reports and the validation.
                if (_OrganizationId != value)
                {
                    // The hook receives the incoming value while the field still holds the old
                    // one. When no other part of this partial class implements it, the call does
                    // nothing.
                    OnOrganizationIdChanging(value);
                    // Changing is reported before the field is written and Changed after it.
                    // Anything reacting to these reports can therefore read the old value and then
                    // the new one.
                    ReportPropertyChanging("OrganizationId");
                    // With isNullable false, SetValidValue throws for a null string, in line with
                    // the key attribute's IsNullable=false. Null can only get here when the
                    // current value is non-null, because null over null is stopped by the check
                    // above.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        /// <summary>
        /// These partial declarations have no bodies here. An implementation elsewhere in the
        /// partial class can inspect the incoming value before the write (Changing) or react after
        /// it (Changed).
        /// </summary>
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultCountryCode
        {
            get
            {
                return _DefaultCountryCode;
            }
            set
            {
                if (_DefaultCountryCode != value)
                {
                    OnDefaultCountryCodeChanging(value);
                    ReportPropertyChanging("DefaultCountryCode");
                    // isNullable is true here, so null is accepted and stored. Apart from that,
                    // the sequence of hook, report, write, report, hook is the same as in the
                    // OrganizationId setter.
                    _DefaultCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultCountryCode");
                    OnDefaultCountryCodeChanged();
                }
            }
        }
        private global::System.String _DefaultCountryCode;
        partial void OnDefaultCountryCodeChanging(global::System.String value);
        partial void OnDefaultCountryCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // As with DefaultCountryCode, null passes through. OnCurrencyCodeChanged runs
                    // only after the Changed report, so the field already holds the new value when
                    // it is called.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        #endregion
    }
}

using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Services.Common;
using System.Data.Objects;
using System.Xml.Serialization;





namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetCustomerPreferencesOutput")]
    public partial class MobileGetCustomerPreferencesOutput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private string _Name;
        private string _Caption;
        private Nullable<bool> _Value;
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        public static MobileGetCustomerPreferencesOutput CreateMobileGetCustomerPreferencesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.String Caption, global::System.Boolean Value)
        {
            MobileGetCustomerPreferencesOutput mobileGetCustomerPreferencesOutput = new MobileGetCustomerPreferencesOutput();
            mobileGetCustomerPreferencesOutput.InternalKey = InternalKey;
            mobileGetCustomerPreferencesOutput.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesOutput.Name = Name;
            mobileGetCustomerPreferencesOutput.Caption = Caption;
            mobileGetCustomerPreferencesOutput.Value = Value;
            return mobileGetCustomerPreferencesOutput;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    OnMobileGetCustomerPreferencesOutputChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnMobileGetCustomerPreferencesOutputChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                if (_Caption != value)
                {
                    OnCaptionChanging(value);
                    ReportPropertyChanging("Caption");
                    _Caption = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                    OnCaptionChanged();
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    OnValueChanging(value);
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Value");
                    OnValueChanged();
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList")]
        [XmlIgnore()]
        [SoapIgnore()]
        public MobileGetCustomerPreferencesOutputList CustomerPreferencesList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<MobileGetCustomerPreferencesOutputList> CustomerPreferencesListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetCustomerPreferencesOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutputList", value);
                }
            }
        }
        

        #region Validation
    
    
        #endregion
    
        #region Extensibility Method Definitions

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnLoaded();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetCustomerPreferencesOutputChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnMobileGetCustomerPreferencesOutputChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNameChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnCaptionChanging(global::System.String value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnCaptionChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnValueChanging(Nullable<global::System.Boolean> value);

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        partial void OnValueChanged();

        #endregion
    }
}

using System;
using System.ComponentModel;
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberBenefitsOutput")]
    public partial class GetMemberBenefitsOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberBenefitsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BenefitProductId">Initial value of the BenefitProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="AverageRating">Initial value of the AverageRating property.</param>
        /// <param name="NumberOfRatings">Initial value of the NumberOfRatings property.</param>
        /// <param name="IsPrintEditionAvailable">Initial value of the IsPrintEditionAvailable property.</param>
        /// <param name="IsDigitalEditionAvailable">Initial value of the IsDigitalEditionAvailable property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="UserDefinedProperty1">Initial value of the UserDefinedProperty1 property.</param>
        /// <param name="UserDefinedProperty2">Initial value of the UserDefinedProperty2 property.</param>
        /// <param name="UserDefinedProperty3">Initial value of the UserDefinedProperty3 property.</param>
        /// <param name="UserDefinedProperty4">Initial value of the UserDefinedProperty4 property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberBenefitsOutput CreateGetMemberBenefitsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 BenefitProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.Decimal AverageRating, global::System.Int32 NumberOfRatings, global::System.Boolean IsPrintEditionAvailable, global::System.Boolean IsDigitalEditionAvailable, global::System.String Type, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4, global::System.Boolean operationResult)
        {
            GetMemberBenefitsOutput getMemberBenefitsOutput = new GetMemberBenefitsOutput();
            getMemberBenefitsOutput.InternalKey = InternalKey;
            getMemberBenefitsOutput.NavigationKey = NavigationKey;
            getMemberBenefitsOutput.BenefitProductId = BenefitProductId;
            getMemberBenefitsOutput.ShortName = ShortName;
            getMemberBenefitsOutput.ShortDescription = ShortDescription;
            getMemberBenefitsOutput.LongDescription = LongDescription;
            getMemberBenefitsOutput.AverageRating = AverageRating;
            getMemberBenefitsOutput.NumberOfRatings = NumberOfRatings;
            getMemberBenefitsOutput.IsPrintEditionAvailable = IsPrintEditionAvailable;
            getMemberBenefitsOutput.IsDigitalEditionAvailable = IsDigitalEditionAvailable;
            getMemberBenefitsOutput.Type = Type;
            getMemberBenefitsOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getMemberBenefitsOutput.UserDefinedProperty2 = UserDefinedProperty2;
            getMemberBenefitsOutput.UserDefinedProperty3 = UserDefinedProperty3;
            getMemberBenefitsOutput.UserDefinedProperty4 = UserDefinedProperty4;
            getMemberBenefitsOutput.operationResult = operationResult;
            return getMemberBenefitsOutput;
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
        /// Benefit Product Item Code
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> BenefitProductId
        {
            get
            {
                return _BenefitProductId;
            }
            set
            {
                if (_BenefitProductId != value)
                {
                    OnBenefitProductIdChanging(value);
                    ReportPropertyChanging("BenefitProductId");
                    _BenefitProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BenefitProductId");
                    OnBenefitProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _BenefitProductId;
        partial void OnBenefitProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnBenefitProductIdChanged();

        /// <summary>
        /// Product Name 
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                    OnShortNameChanged();
                }
            }
        }
        private global::System.String _ShortName;
        partial void OnShortNameChanging(global::System.String value);
        partial void OnShortNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();

        /// <summary>
        ///  Rating average for various Benefit products 
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> AverageRating
        {
            get
            {
                return _AverageRating;
            }
            set
            {
                if (_AverageRating != value)
                {
                    OnAverageRatingChanging(value);
                    ReportPropertyChanging("AverageRating");
                    _AverageRating = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AverageRating");
                    OnAverageRatingChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _AverageRating;
        partial void OnAverageRatingChanging(Nullable<global::System.Decimal> value);
        partial void OnAverageRatingChanged();

        /// <summary>
        /// no of ratings for various Benefit products
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> NumberOfRatings
        {
            get
            {
                return _NumberOfRatings;
            }
            set
            {
                if (_NumberOfRatings != value)
                {
                    OnNumberOfRatingsChanging(value);
                    ReportPropertyChanging("NumberOfRatings");
                    _NumberOfRatings = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfRatings");
                    OnNumberOfRatingsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NumberOfRatings;
        partial void OnNumberOfRatingsChanging(Nullable<global::System.Int32> value);
        partial void OnNumberOfRatingsChanged();

        /// <summary>
        /// flag depending on whether print edition is available for learning product
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsPrintEditionAvailable
        {
            get
            {
                return _IsPrintEditionAvailable;
            }
            set
            {
                if (_IsPrintEditionAvailable != value)
                {
                    OnIsPrintEditionAvailableChanging(value);
                    ReportPropertyChanging("IsPrintEditionAvailable");
                    _IsPrintEditionAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsPrintEditionAvailable");
                    OnIsPrintEditionAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsPrintEditionAvailable;
        partial void OnIsPrintEditionAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnIsPrintEditionAvailableChanged();

        /// <summary>
        /// flag depending on whether digital edition is available for learning product
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDigitalEditionAvailable
        {
            get
            {
                return _IsDigitalEditionAvailable;
            }
            set
            {
                if (_IsDigitalEditionAvailable != value)
                {
                    OnIsDigitalEditionAvailableChanging(value);
                    ReportPropertyChanging("IsDigitalEditionAvailable");
                    _IsDigitalEditionAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDigitalEditionAvailable");
                    OnIsDigitalEditionAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDigitalEditionAvailable;
        partial void OnIsDigitalEditionAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnIsDigitalEditionAvailableChanged();

        /// <summary>
        /// For a benefit this would be the value for product sub class
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();

        /// <summary>
        /// Represents information related to Digital Library Integration
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserDefinedProperty1
        {
            get
            {
                return _UserDefinedProperty1;
            }
            set
            {
                if (_UserDefinedProperty1 != value)
                {
                    OnUserDefinedProperty1Changing(value);
                    ReportPropertyChanging("UserDefinedProperty1");
                    _UserDefinedProperty1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty1");
                    OnUserDefinedProperty1Changed();
                }
            }
        }
        private global::System.String _UserDefinedProperty1;
        partial void OnUserDefinedProperty1Changing(global::System.String value);
        partial void OnUserDefinedProperty1Changed();

        /// <summary>
        /// Represents information related to Digital Library Integration
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserDefinedProperty2
        {
            get
            {
                return _UserDefinedProperty2;
            }
            set
            {
                if (_UserDefinedProperty2 != value)
                {
                    OnUserDefinedProperty2Changing(value);
                    ReportPropertyChanging("UserDefinedProperty2");
                    _UserDefinedProperty2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty2");
                    OnUserDefinedProperty2Changed();
                }
            }
        }
        private global::System.String _UserDefinedProperty2;
        partial void OnUserDefinedProperty2Changing(global::System.String value);
        partial void OnUserDefinedProperty2Changed();

        /// <summary>
        /// Represents information related to Digital Library Integration
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                if (_UserDefinedProperty3 != value)
                {
                    OnUserDefinedProperty3Changing(value);
                    ReportPropertyChanging("UserDefinedProperty3");
                    _UserDefinedProperty3 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty3");
                    OnUserDefinedProperty3Changed();
                }
            }
        }
        private Nullable<global::System.DateTime> _UserDefinedProperty3;
        partial void OnUserDefinedProperty3Changing(Nullable<global::System.DateTime> value);
        partial void OnUserDefinedProperty3Changed();

        /// <summary>
        /// Represents information related to Digital Library Integration
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                if (_UserDefinedProperty4 != value)
                {
                    OnUserDefinedProperty4Changing(value);
                    ReportPropertyChanging("UserDefinedProperty4");
                    _UserDefinedProperty4 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty4");
                    OnUserDefinedProperty4Changed();
                }
            }
        }
        private Nullable<global::System.Decimal> _UserDefinedProperty4;
        partial void OnUserDefinedProperty4Changing(Nullable<global::System.Decimal> value);
        partial void OnUserDefinedProperty4Changed();

        /// <summary>
        /// Boolean value which returns true or false on successful/ failure of response
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList")]
        public GetMemberBenefitsOutputList ProductList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberBenefitsOutputList> ProductListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList", value);
                }
            }
        }

        #endregion

    }
}

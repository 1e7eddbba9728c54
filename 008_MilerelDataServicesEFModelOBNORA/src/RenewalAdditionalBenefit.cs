/*
 * Holds one RenewalAdditionalBenefit entity for Entity Framework: the key InternalKey, three
 * strings, two nullable Booleans and a nullable Int64, plus a single link to a
 * RenewalNationalMembership through the
 * RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit association. Each setter
 * compares the new value with the stored one and, only on a difference, reports changing, stores
 * through StructuralObject.SetValidValue and reports changed. Boolean and numeric values can be
 * null, true or false, or any Int64, with null distinct from false and from 0. The linked
 * RenewalNationalMembership is reached through the relationship manager and excluded from XML and
 * SOAP output.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true makes the data contract serializer write a RenewalAdditionalBenefit that is
    /// reached more than once as one object with back-references.
    /// </summary>
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RenewalAdditionalBenefit")]
    public class RenewalAdditionalBenefit : Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new RenewalAdditionalBenefit object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptedOut">Initial value of the OptedOut property.</param>
        /// <param name="DeliveryMethod">Initial value of the DeliveryMethod property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="PickedFromLine">Initial value of the PickedFromLine property.</param>
        public static RenewalAdditionalBenefit CreateRenewalAdditionalBenefit(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean OptedOut, global::System.String DeliveryMethod, global::System.String Name, global::System.Int64 ProductId, global::System.Boolean PickedFromLine)
        {
            // OptedOut, ProductId and PickedFromLine arrive non-nullable and widen to nullable
            // properties, so an object built here has all three set. Because each field starts
            // null, even false or 0 differs from it: passing OptedOut=false stores false and
            // raises both notifications.
            RenewalAdditionalBenefit renewalAdditionalBenefit = new RenewalAdditionalBenefit();
            renewalAdditionalBenefit.InternalKey = InternalKey;
            renewalAdditionalBenefit.NavigationKey = NavigationKey;
            renewalAdditionalBenefit.OptedOut = OptedOut;
            renewalAdditionalBenefit.DeliveryMethod = DeliveryMethod;
            renewalAdditionalBenefit.Name = Name;
            renewalAdditionalBenefit.ProductId = ProductId;
            renewalAdditionalBenefit.PickedFromLine = PickedFromLine;
            return renewalAdditionalBenefit;
        }

        #endregion
        #region Primitive Properties
    	/// <summary>
    	/// InternalKey is the entity key and the only non-nullable value in the model.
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
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws a ConstraintException on null, but only
                    // when the value differs from the stored one, so null on a fresh object is
                    // silently ignored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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
                if (_NavigationKey != value)
                {
                    // NavigationKey accepts null, which SetValidValue with true lets through.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> OptedOut
        {
            get
            {
                return _OptedOut;
            }
            set
            {
                // OptedOut has three states. The lifted != counts null to false, null to true and
                // true to false all as changes, and null to null as none.
                if (_OptedOut != value)
                {
                    ReportPropertyChanging("OptedOut");
                    // The nullable overload stores the value as given, with no conversion between
                    // null and false.
                    _OptedOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOut");
                }
            }
        }
        private Nullable<global::System.Boolean> _OptedOut;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DeliveryMethod
        {
            get
            {
                return _DeliveryMethod;
            }
            set
            {
                if (_DeliveryMethod != value)
                {
                    ReportPropertyChanging("DeliveryMethod");
                    // DeliveryMethod is free text with no allowed-value check here; any string or
                    // null is kept.
                    _DeliveryMethod = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethod");
                }
            }
        }
        private global::System.String _DeliveryMethod;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Name");
                    // Name is compared by content, so reassigning the same text raises nothing.
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // ProductId uses the same lifted comparison: 0 and null differ, so setting 0 on an
                // unset ProductId is reported.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;

    	[DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> PickedFromLine
        {
            get
            {
                return _PickedFromLine;
            }
            set
            {
                // PickedFromLine has the same three states as OptedOut and the same change rules.
                if (_PickedFromLine != value)
                {
                    ReportPropertyChanging("PickedFromLine");
                    _PickedFromLine = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PickedFromLine");
                }
            }
        }
        private Nullable<global::System.Boolean> _PickedFromLine;

        #endregion
    
    	#region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
    		[XmlIgnore]
    		[DataMemberAttribute()]
    		[SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership AdditionalBenefits
        {
            // Value yields the RenewalNationalMembership this benefit is linked to through the
            // association, or null when there is none. Only one owner is held even though the
            // property name is plural.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership").Value;
            }
            // Assigning relinks this benefit to another RenewalNationalMembership, or detaches it
            // when null, with the other end updated by the relationship manager.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership").Value = value;
            }
        }

    	/// <summary>
    	/// AdditionalBenefitsReference exposes the EntityReference for Load, IsLoaded or EntityKey,
    	/// and Browsable(false) hides it from property grids.
    	/// </summary>
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership> AdditionalBenefitsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership");
            }
            set
            {
                // A null assignment is skipped, so the existing reference survives. A non-null one
                // is handed to InitializeRelatedReference as this end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalNationalMembershipAdditionalBenefitsToRenewalAdditionalBenefit", "RenewalNationalMembership", value);
                }
            }
        }

        #endregion
    }
}

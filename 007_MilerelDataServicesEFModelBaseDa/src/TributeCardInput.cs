/*
 * Holds a required string key, an optional NavigationKey and a nullable OverrideValidation flag as
 * an Entity Framework entity, plus a TributeDetail collection of DonationTributeCardInfo entities.
 * The scalar setters notify the change tracker only when a value actually changes. The collection
 * has no backing field: it is read from and attached to the entity's RelationshipManager under a
 * namespace-qualified association name and a role name. CreateTributeCardInput sets the three
 * scalars only, so related items are added to TributeDetail after construction.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="TributeCardInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class TributeCardInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TributeCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OverrideValidation">Initial value of the OverrideValidation property.</param>
        public static TributeCardInput CreateTributeCardInput(System.String InternalKey, System.String NavigationKey, System.Boolean OverrideValidation)
        {
            // OverrideValidation receives a bool, so the factory always leaves it non-null; null
            // remains possible only on default-constructed objects or by later assignment.
            TributeCardInput tributeCardInput = new TributeCardInput();
            tributeCardInput.InternalKey = InternalKey;
            tributeCardInput.NavigationKey = NavigationKey;
            tributeCardInput.OverrideValidation = OverrideValidation;
            return tributeCardInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal key string raises no notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key makes SetValidValue throw a ConstraintException because false
                    // marks it not nullable.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key storage, null until assigned.
        /// </summary>
        private System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True lets the navigation string be null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Boolean? OverrideValidation
        {
            get
            {
                return _OverrideValidation;
            }
            set
            {
                // Going from null to false counts as a change, so setting false on a
                // default-constructed object raises both notifications.
                if (_OverrideValidation != value)
                {
                    ReportPropertyChanging("OverrideValidation");
                    _OverrideValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OverrideValidation");
                }
            }
        }
        /// <summary>
        /// Null until set.
        /// </summary>
        private Nullable<bool> _OverrideValidation;
    
        #endregion 
    
        #region Navigation Properties
	        	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="DonationTributeCardInfo", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.DonationTributeCardInfo)), XmlArray("TributeDetail"), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo")]
        public EntityCollection<DonationTributeCardInfo> TributeDetail
        {
            // The related collection is held by the RelationshipManager, reached through the
            // explicit IEntityWithRelationships interface. The qualified association name and the
            // role name must match the model or the lookup fails. Items added through one read of
            // TributeDetail are seen by the next, since both reads ask the same manager for the
            // same role.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DonationTributeCardInfo>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo");
            }
            set
            {
                // A null assignment is ignored and the current collection stays in place. Only a
                // non-null collection is handed to InitializeRelatedCollection, which binds it to
                // this entity's end of the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DonationTributeCardInfo>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo", value);
                }
            }
        }
	
	    #endregion
	
	}
}

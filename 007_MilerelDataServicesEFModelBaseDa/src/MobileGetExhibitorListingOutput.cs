/*
 * Carries the result of an exhibitor listing as an Entity Framework entity type: a key, a
 * navigation key, a no-data flag, an access timestamp and a related collection of
 * MobileExhibitorListing items. Scalar setters change the backing field only when the value
 * differs, raising the changing notice before and the changed notice after storing through
 * StructuralObject.SetValidValue. The collection has no field; its getter and setter go through
 * the entity's RelationshipManager under one named relationship.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorListingOutput")]
    public partial class MobileGetExhibitorListingOutput : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileGetExhibitorListingOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="noDataFound">Initial value of NoDataFound.</param>
        /// <param name="accessDateTime">Initial value of AccessDateTime.</param>
        public static MobileGetExhibitorListingOutput CreateMobileGetExhibitorListingOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean noDataFound, global::System.DateTime accessDateTime)
        {
            // noDataFound and accessDateTime are non-nullable here and land in nullable
            // properties, so a factory-made instance always has both set; passing false gives
            // NoDataFound equal to false rather than null. ExhibitorList is not a parameter and is
            // supplied by the relationship manager.
            MobileGetExhibitorListingOutput mobileGetExhibitorListingOutput = new MobileGetExhibitorListingOutput();
            mobileGetExhibitorListingOutput.InternalKey = internalKey;
            mobileGetExhibitorListingOutput.NavigationKey = navigationKey;
            mobileGetExhibitorListingOutput.NoDataFound = noDataFound;
            mobileGetExhibitorListingOutput.AccessDateTime = accessDateTime;
            return mobileGetExhibitorListingOutput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws ConstraintException if a differing value is
                    // null, which keeps the key non-null as its attribute declares.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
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
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // Three-state flag: under the lifted != operator, null, false and true are all
                // distinct, so each switch between them raises both notices.
                if (_NoDataFound != value)
                {
                    this.ReportPropertyChanging("NoDataFound");
                    this._NoDataFound = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AccessDateTime
        {
            get
            {
                return _AccessDateTime;
            }
            set
            {
                // Compared by ticks alone: replacing a Local timestamp with a Utc one of the same
                // ticks is not a change, so nothing is raised and the old Kind stays.
                if (_AccessDateTime != value)
                {
                    this.ReportPropertyChanging("AccessDateTime");
                    this._AccessDateTime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AccessDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _AccessDateTime;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute("MobileExhibitorListing", typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileExhibitorListing))]
        [XmlArrayAttribute("ExhibitorList")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileExhibitorListing")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileExhibitorListing> ExhibitorList
        {
            get
            {
                // The fully qualified relationship name and the MobileExhibitorListing role must
                // agree with the navigation attribute above. The manager returns the collection it
                // keeps for this entity. XmlSerializer writes it as an ExhibitorList element of
                // MobileExhibitorListing items, and SoapIgnore leaves it out of SOAP-encoded
                // output.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileExhibitorListing>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileExhibitorListing");
            }
            set
            {
                // Null is ignored, so the property cannot be cleared this way; a non-null
                // collection is handed to InitializeRelatedCollection to be tied to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileExhibitorListing>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileExhibitorListing", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Carries the result of an exhibitor-listing request as an Entity Framework entity. It holds a
 * key, a navigation key, a no-data flag, an access timestamp, and a collection of listing entries
 * kept by the relationship manager rather than in a field. Scalar setters follow the shared
 * pattern: skip if equal, report the change around the assignment, and call partial hooks on both
 * sides; InternalKey alone refuses null. The factory sets the scalars, and entries go in through
 * ExhibitorList.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorListingOutput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class MobileGetExhibitorListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        private string _InternalKey;

        private string _NavigationKey;

        private System.Nullable<bool> _NoDataFound;

        private System.Nullable<System.DateTime> _AccessDateTime;

        /// <summary>
        /// NoDataFound and AccessDateTime arrive as non-nullable values, so instances made here
        /// have both set; the listing collection is not a parameter and holds no entries after this
        /// call.
        /// </summary>
        public static MobileGetExhibitorListingOutput CreateMobileGetExhibitorListingOutput(string InternalKey, string NavigationKey, bool NoDataFound, System.DateTime AccessDateTime) {
            MobileGetExhibitorListingOutput mobileGetExhibitorListingOutput = new MobileGetExhibitorListingOutput();
            mobileGetExhibitorListingOutput.InternalKey = InternalKey;
            mobileGetExhibitorListingOutput.NavigationKey = NavigationKey;
            mobileGetExhibitorListingOutput.NoDataFound = NoDataFound;
            mobileGetExhibitorListingOutput.AccessDateTime = AccessDateTime;
            return mobileGetExhibitorListingOutput;
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // An equal key returns early; a different non-null key is written, and null over a
                // non-null key makes SetValidValue throw a ConstraintException.
                if ((this._InternalKey != value)) {
                    this.OnInternalKeyChanging(value);
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                    this.OnInternalKeyChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.OnNavigationKeyChanging(value);
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                    this.OnNavigationKeyChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<bool> NoDataFound {
            get {
                return this._NoDataFound;
            }
            set {
                // Moving from null to true counts as a change and fires notifications; true over
                // true does not.
                if ((this._NoDataFound != value)) {
                    this.OnNoDataFoundChanging(value);
                    this.ReportPropertyChanging("NoDataFound");
                    this._NoDataFound = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NoDataFound");
                    this.OnNoDataFoundChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<System.DateTime> AccessDateTime {
            get {
                return this._AccessDateTime;
            }
            set {
                // Equality here ignores DateTime Kind, so a same-tick value of another Kind is not
                // written and fires nothing.
                if ((this._AccessDateTime != value)) {
                    this.OnAccessDateTimeChanging(value);
                    this.ReportPropertyChanging("AccessDateTime");
                    this._AccessDateTime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AccessDateTime");
                    this.OnAccessDateTimeChanged();
                }
            }
        }

        /// <summary>
        /// XmlSerializer writes this collection as an ExhibitorList element of
        /// MobileExhibitorListing items; SoapIgnore leaves it out of SOAP-encoded output, while
        /// DataMember keeps it for data contracts.
        /// </summary>
        [XmlArray("ExhibitorList")]
        [XmlArrayItem(ElementName="MobileExhibitorListing", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileExhibitorListing))]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorListingOutputExhibitorListToMobileExhibitorListing", "MobileExhibitorListing")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileExhibitorListing> ExhibitorList {
            get {
                // Each read fetches the collection from the relationship manager by relationship
                // name and target end. The two joined literals form that name, which has to match
                // the one in the navigation attribute above.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileExhibitorListing>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExh" +
                        "ibitorListToMobileExhibitorListing", "MobileExhibitorListing");
            }
            set {
                // Null is ignored rather than clearing the list; any other collection goes to
                // InitializeRelatedCollection to be bound to this entity.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileExhibitorListing>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorListingOutputExh" +
                            "ibitorListToMobileExhibitorListing", "MobileExhibitorListing", value);
                }
            }
        }

        /// <summary>
        /// The hooks have no bodies here; unimplemented ones are dropped, so the setters then only
        /// report to the base class.
        /// </summary>
        partial void OnInternalKeyChanging(string value);

        partial void OnInternalKeyChanged();

        partial void OnNavigationKeyChanging(string value);

        partial void OnNavigationKeyChanged();

        partial void OnNoDataFoundChanging(global::System.Nullable<bool> value);

        partial void OnNoDataFoundChanged();

        partial void OnAccessDateTimeChanging(global::System.Nullable<global::System.DateTime> value);

        partial void OnAccessDateTimeChanged();
    }
}

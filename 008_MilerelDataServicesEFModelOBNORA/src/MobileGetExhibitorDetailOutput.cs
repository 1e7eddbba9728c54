/*
 * Carries the result of an exhibitor-detail lookup as an Entity Framework entity. Its scalars are
 * a key, a navigation key, two nullable status flags, a name and a description; contact and
 * product collections are held by the relationship manager rather than in fields. Scalar setters
 * skip equal values; otherwise they call the Changing hook, report the change to the base class
 * around the field write, and finish with the Changed hook. Only InternalKey rejects null. The
 * factory fills the scalars, and the collections are filled afterwards through their properties,
 * with serialization attributes naming them for XML and leaving them out of SOAP encoding.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorDetailOutput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class MobileGetExhibitorDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        private string _InternalKey;

        private string _NavigationKey;

        /// <summary>
        /// Null until assigned; the factory always sets it to true or false.
        /// </summary>
        private System.Nullable<bool> _NoDataFound;

        private string _ExhibitorName;

        private string _DirectoryDescription;

        private System.Nullable<bool> _operationResult;

        /// <summary>
        /// The bool parameters make NoDataFound and operationResult non-null on instances built
        /// here, even though both properties allow null. The two collections are not parameters, so
        /// a new instance starts with no related contacts or products.
        /// </summary>
        public static MobileGetExhibitorDetailOutput CreateMobileGetExhibitorDetailOutput(string InternalKey, string NavigationKey, bool NoDataFound, string ExhibitorName, string DirectoryDescription, bool operationResult) {
            MobileGetExhibitorDetailOutput mobileGetExhibitorDetailOutput = new MobileGetExhibitorDetailOutput();
            mobileGetExhibitorDetailOutput.InternalKey = InternalKey;
            mobileGetExhibitorDetailOutput.NavigationKey = NavigationKey;
            mobileGetExhibitorDetailOutput.NoDataFound = NoDataFound;
            mobileGetExhibitorDetailOutput.ExhibitorName = ExhibitorName;
            mobileGetExhibitorDetailOutput.DirectoryDescription = DirectoryDescription;
            mobileGetExhibitorDetailOutput.operationResult = operationResult;
            return mobileGetExhibitorDetailOutput;
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                // Equal strings return early, so neither the null check nor the notifications run
                // for a repeated key.
                if ((this._InternalKey != value)) {
                    this.OnInternalKeyChanging(value);
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException when null is
                    // assigned over a non-null key.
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
                // With Nullable<bool>, moving from null to false counts as a change and fires
                // notifications, while false over false does nothing.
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
        public string ExhibitorName {
            get {
                return this._ExhibitorName;
            }
            set {
                // Name and description accept null and any length; nothing here trims or checks
                // them.
                if ((this._ExhibitorName != value)) {
                    this.OnExhibitorNameChanging(value);
                    this.ReportPropertyChanging("ExhibitorName");
                    this._ExhibitorName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ExhibitorName");
                    this.OnExhibitorNameChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string DirectoryDescription {
            get {
                return this._DirectoryDescription;
            }
            set {
                if ((this._DirectoryDescription != value)) {
                    this.OnDirectoryDescriptionChanging(value);
                    this.ReportPropertyChanging("DirectoryDescription");
                    this._DirectoryDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DirectoryDescription");
                    this.OnDirectoryDescriptionChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<bool> operationResult {
            get {
                return this._operationResult;
            }
            set {
                if ((this._operationResult != value)) {
                    this.OnoperationResultChanging(value);
                    // Change reports carry the property name as text, so renaming operationResult
                    // means renaming these strings and the Onoperation hooks along with it.
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                    this.OnoperationResultChanged();
                }
            }
        }

        /// <summary>
        /// XmlSerializer writes this collection as an XBTContacts element of MobileXbtContact
        /// items; SoapIgnore drops it from SOAP-encoded output, while DataMember keeps it for
        /// data-contract serialization.
        /// </summary>
        [XmlArray("XBTContacts")]
        [XmlArrayItem(ElementName="MobileXbtContact", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtContact))]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileXbtContact")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtContact> XBTContacts {
            get {
                // There is no backing field: each read asks the relationship manager for the
                // collection at the MobileXbtContact end of the relationship. The relationship's
                // full name is the two joined literals, and it has to match the name in the
                // navigation attribute above.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContact" +
                        "sToMobileXbtContact", "MobileXbtContact");
            }
            set {
                // A null assignment is ignored rather than clearing the collection; any other
                // value is handed to InitializeRelatedCollection to be bound to this entity.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContact" +
                            "sToMobileXbtContact", "MobileXbtContact", value);
                }
            }
        }

        /// <summary>
        /// Serialized as an XBTProducts element of MobileXbtProduct items, with the same SOAP and
        /// data-contract rules as XBTContacts.
        /// </summary>
        [XmlArray("XBTProducts")]
        [XmlArrayItem(ElementName="MobileXbtProduct", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtProduct))]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileXbtProduct")]
        [DataMemberAttribute()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtProduct> XBTProducts {
            get {
                // Same lookup as XBTContacts, but for the product relationship and the
                // MobileXbtProduct end.
                return ((IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProduct" +
                        "sToMobileXbtProduct", "MobileXbtProduct");
            }
            set {
                // As with XBTContacts, assigning null leaves the existing product collection in
                // place.
                if ((value != null)) {
                    ((IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileXbtProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTProduct" +
                            "sToMobileXbtProduct", "MobileXbtProduct", value);
                }
            }
        }

        /// <summary>
        /// These hook declarations have no bodies here; another part of the partial class may
        /// implement them to react to each scalar change, and unimplemented ones cost nothing at
        /// run time.
        /// </summary>
        partial void OnInternalKeyChanging(string value);

        partial void OnInternalKeyChanged();

        partial void OnNavigationKeyChanging(string value);

        partial void OnNavigationKeyChanged();

        partial void OnNoDataFoundChanging(global::System.Nullable<bool> value);

        partial void OnNoDataFoundChanged();

        partial void OnExhibitorNameChanging(string value);

        partial void OnExhibitorNameChanged();

        partial void OnDirectoryDescriptionChanging(string value);

        partial void OnDirectoryDescriptionChanged();

        partial void OnoperationResultChanging(global::System.Nullable<bool> value);

        partial void OnoperationResultChanged();
    }
}

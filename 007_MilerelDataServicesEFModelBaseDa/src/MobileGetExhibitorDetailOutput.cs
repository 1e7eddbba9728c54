/*
 * Carries the result of an exhibitor-detail lookup as an Entity Framework entity type with the
 * same serialization setup as the request type: scalar results plus two related collections, one
 * of MobileXbtContact and one of MobileXbtProduct. Scalar setters follow the sequence of compare,
 * changing notice, validate and store, changed notice, and do nothing when the value is unchanged.
 * The collections have no backing fields. Each getter asks the entity's RelationshipManager for
 * the collection under a named relationship and target role, and each setter hands a non-null
 * collection to that manager. The factory fills only the scalar results.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorDetailOutput")]
    public partial class MobileGetExhibitorDetailOutput : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileGetExhibitorDetailOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="noDataFound">Initial value of NoDataFound.</param>
        /// <param name="exhibitorName">Initial value of ExhibitorName.</param>
        /// <param name="directoryDescription">Initial value of DirectoryDescription.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static MobileGetExhibitorDetailOutput CreateMobileGetExhibitorDetailOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean noDataFound, global::System.String exhibitorName, global::System.String directoryDescription, global::System.Boolean operationResult)
        {
            // Both flags arrive as plain Boolean and become Nullable<Boolean> properties, so an
            // object built here reports NoDataFound and operationResult as true or false, never
            // null. An instance made with the parameterless constructor alone starts with both at
            // null.
            MobileGetExhibitorDetailOutput mobileGetExhibitorDetailOutput = new MobileGetExhibitorDetailOutput();
            mobileGetExhibitorDetailOutput.InternalKey = internalKey;
            mobileGetExhibitorDetailOutput.NavigationKey = navigationKey;
            mobileGetExhibitorDetailOutput.NoDataFound = noDataFound;
            mobileGetExhibitorDetailOutput.ExhibitorName = exhibitorName;
            mobileGetExhibitorDetailOutput.DirectoryDescription = directoryDescription;
            mobileGetExhibitorDetailOutput.operationResult = operationResult;
            return mobileGetExhibitorDetailOutput;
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
                    // The key must not be null. SetValidValue with false throws
                    // ConstraintException for a null that differs from the stored value; this
                    // happens after the changing notice but before the field or the changed notice
                    // are touched.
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
                    // Nullable string: true accepts null, so a result can carry no navigation key.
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
                // Lifted comparison on Boolean?: going from null to false counts as a change and
                // raises both notices, whereas setting false again on a field that already holds
                // false skips the block. The three states null, false and true are kept apart.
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
        [DataMember()]
        public global::System.String ExhibitorName
        {
            get
            {
                return this._ExhibitorName;
            }
            set
            {
                if (this._ExhibitorName != value)
                {
                    this.ReportPropertyChanging("ExhibitorName");
                    // ExhibitorName accepts null. The comparison is by content, so reassigning the
                    // same text raises no notices.
                    this._ExhibitorName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ExhibitorName");
                }
            }
        }
        private global::System.String _ExhibitorName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DirectoryDescription
        {
            get
            {
                return this._DirectoryDescription;
            }
            set
            {
                if (this._DirectoryDescription != value)
                {
                    this.ReportPropertyChanging("DirectoryDescription");
                    // DirectoryDescription follows the same nullable-string rule: null is stored
                    // as given, and any differing value, including a switch between null and text,
                    // raises the changing notice before it is stored.
                    this._DirectoryDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DirectoryDescription");
                }
            }
        }
        private global::System.String _DirectoryDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    this.ReportPropertyChanging("operationResult");
                    // The property and its notice string both use the lowercase spelling
                    // operationResult; a string differing from it in case would not name this
                    // property.
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute("MobileXbtContact", typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtContact))]
        [XmlArrayAttribute("XBTContacts")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileXbtContact")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtContact> XBTContacts
        {
            get
            {
                // No field backs this collection. Each read casts to IEntityWithRelationships and
                // fetches the collection from the RelationshipManager by the fully qualified
                // relationship name and the MobileXbtContact role, which must match the names in
                // the EdmRelationshipNavigationPropertyAttribute above. For XmlSerializer the
                // wrapper element is XBTContacts and each item is MobileXbtContact, while
                // SoapIgnore keeps the collection out of SOAP-encoded output.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileXbtContact");
            }
            set
            {
                // A null value is ignored, leaving the manager's existing collection in place. A
                // non-null one goes to InitializeRelatedCollection, which ties that collection
                // instance to this entity under the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileXbtContact", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute("MobileXbtProduct", typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtProduct))]
        [XmlArrayAttribute("XBTProducts")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileXbtProduct")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtProduct> XBTProducts
        {
            get
            {
                // Same lookup as XBTContacts, but under the products relationship with the
                // MobileXbtProduct role; the XML wrapper is XBTProducts and each item is
                // MobileXbtProduct. Because every read goes through the manager, the value is
                // whatever the manager holds for this entity at that moment.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileXbtProduct");
            }
            set
            {
                // As with contacts, assigning null does nothing, so setting the property to null
                // does not clear the related products.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileXbtProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTProductsToMobileXbtProduct", "MobileXbtProduct", value);
                }
            }
        }

        #endregion

    }
}

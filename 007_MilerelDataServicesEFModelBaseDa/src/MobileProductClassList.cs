/*
 * Holds one product class entry of an Entity Framework object model: a required string key, a
 * NavigationKey, a ProductClassList string and a Descr string, linked to a single
 * MobileGetProductListOutput through the
 * MobileGetProductListOutputPrdClassListToMobileProductClassList relationship. The factory fills a
 * new instance through the setters. Each setter wraps a validated write between change reports to
 * the inherited change tracking, with partial hooks on either side. PrdClassList and
 * PrdClassListReference share one EntityReference: the first exposes the related output object and
 * the second the reference.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region MobileProductClassList
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProductClassList")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileProductClassList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileProductClassList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductClassList">Initial value of the ProductClassList property.</param>
        /// <param name="Descr">Initial value of the Descr property.</param>
        public static MobileProductClassList CreateMobileProductClassList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductClassList, global::System.String Descr)
        {
            // Sets the four properties through their setters, so construction is change-reported
            // like any later edit. Every field starts null, so a null argument leaves its setter
            // body unrun; for example, CreateMobileProductClassList(null, ...) yields a null key
            // without any exception.
            MobileProductClassList mobileProductClassList = new MobileProductClassList();
            mobileProductClassList.InternalKey = InternalKey;
            mobileProductClassList.NavigationKey = NavigationKey;
            mobileProductClassList.ProductClassList = ProductClassList;
            mobileProductClassList.Descr = Descr;
            return mobileProductClassList;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so an equal value makes the setter a no-op
                // with no reports.
                if (_InternalKey != value)
                {
                    // Called first with the proposed value while the field still holds the old
                    // one; if no implementation of this partial method exists, the call has no
                    // effect.
                    OnInternalKeyChanging(value);
                    // Reported before the write so the old value is still in place; the Changed
                    // report after it uses the same name string.
                    ReportPropertyChanging("InternalKey");
                    // The false argument declares the key non-nullable, so SetValidValue throws on
                    // null; the old key remains and the remaining steps do not run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Last step, run after the new key is stored and reported.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key field; null on a new object until a non-null string is set.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // True permits null, in line with IsNullable=true, so NavigationKey,
                    // ProductClassList and Descr can each be set back to null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClassList
        {
            get
            {
                return _ProductClassList;
            }
            set
            {
                if (_ProductClassList != value)
                {
                    OnProductClassListChanging(value);
                    ReportPropertyChanging("ProductClassList");
                    _ProductClassList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassList");
                    OnProductClassListChanged();
                }
            }
        }
        private global::System.String _ProductClassList;
        partial void OnProductClassListChanging(global::System.String value);
        partial void OnProductClassListChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Descr
        {
            get
            {
                return _Descr;
            }
            set
            {
                if (_Descr != value)
                {
                    OnDescrChanging(value);
                    ReportPropertyChanging("Descr");
                    _Descr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Descr");
                    // Runs after the write, so an implementation reads the new Descr.
                    OnDescrChanged();
                }
            }
        }
        private global::System.String _Descr;
        partial void OnDescrChanging(global::System.String value);
        partial void OnDescrChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput PrdClassList
        {
            get
            {
                // Looks up the EntityReference for the MobileGetProductListOutput role of the
                // relationship named in the attribute, whose strings must match these, and returns
                // its Value: the linked output object, or null if none is linked. XmlIgnore and
                // SoapIgnore drop it from XML and SOAP output, while DataMember keeps it in the
                // DataContract form.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput").Value;
            }
            // Writes that reference's Value, so an output object links this entry to it and null
            // removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput> PrdClassListReference
        {
            get
            {
                // Returns the same reference object PrdClassList uses, so callers can handle the
                // relationship directly.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput");
            }
            set
            {
                // Null assignments are ignored, leaving the existing reference. A non-null
                // reference goes to InitializeRelatedReference to become this end's reference, and
                // DataMember above lets DataContract deserialization provide one through this
                // setter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput", value);
                }
            }
        }

        #endregion
    }
    #endregion

    #endregion
}

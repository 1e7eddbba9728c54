/*
 * Defines an Entity Framework entity for one product class entry, holding a class list value and
 * its description, linked to a single MobileGetProductListOutput. The static factory creates an
 * instance and assigns each argument through its property setter. Each setter compares the new
 * value with its backing field and, only on a difference, reports the change as pending, stores
 * the value through StructuralObject.SetValidValue, and reports it as done. PrdClassList and
 * PrdClassListReference expose the one owning output record through the relationship manager,
 * named by the full relationship name and the MobileGetProductListOutput role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProductClassList")]
    public class MobileProductClassList : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            MobileProductClassList mobileProductClassList = new MobileProductClassList();
            // A fresh object's key is null, so passing null here matches it and the setter stores
            // nothing and throws nothing. A null set later over an existing key is rejected.
            mobileProductClassList.InternalKey = InternalKey;
            mobileProductClassList.NavigationKey = NavigationKey;
            mobileProductClassList.ProductClassList = ProductClassList;
            mobileProductClassList.Descr = Descr;
            // The factory sets no link to an output record, so PrdClassList stays unset until it
            // is assigned.
            return mobileProductClassList;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares content, so setting "X" over "X" is a no-op with no notices.
                if (_InternalKey != value)
                {
                    // The changing notice comes while the old value is still in the field, and the
                    // changed notice only after the new value is stored. Handlers of the first
                    // notice can therefore still read the old value.
                    ReportPropertyChanging("InternalKey");
                    // False marks the value as not nullable, so SetValidValue throws when given
                    // null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The backing fields start null and are only filled through the setters.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _ProductClassList;
        private global::System.String _Descr;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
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
                    ReportPropertyChanging("NavigationKey");
                    // True makes null an accepted value, so this optional field can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("ProductClassList");
                    // Any string, including the empty string, is stored as given.
                    _ProductClassList = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassList");
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Descr");
                    _Descr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Descr");
                }
            }
        }

        #endregion
        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput")]
        public MobileGetProductListOutput PrdClassList
        {
            // XmlIgnore and SoapIgnore leave this property out of XML and SOAP output, while
            // DataMember keeps it for data contract serialization. The explicit cast succeeds only
            // when the object implements IEntityWithRelationships. Value is null when no output
            // record is linked.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput").Value; }
            // The relationship name is spelled out here in full but split into namespace and name
            // in the attribute above, so a rename must touch both. Assigning null clears the link.
            set { ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput").Value = value; }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetProductListOutput> PrdClassListReference
        {
            // Returns the EntityReference itself, fetched again on every call, so callers can work
            // with the link object rather than the related record.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput"); }
            set
            {
                // A null assignment is ignored and the existing reference is kept. A non-null one
                // is passed to InitializeRelatedReference under the same relationship name and
                // role that the getter reads.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProductListOutputPrdClassListToMobileProductClassList", "MobileGetProductListOutput", value);
                }
            }
        }

        #endregion
    }
}

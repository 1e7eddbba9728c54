/*
 * Defines the ProductEducationCredits entity: a record keyed by InternalKey with a navigation key,
 * a decimal credit amount, a description and a display order, and no relationship members. Every
 * setter compares against the stored value, and only when they differ does it report the change
 * before and after writing the backing field, so the inherited change tracking sees it.
 * CreateProductEducationCredits sets all five values through those setters.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using Milerel.DataServices.Common.Interfaces;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    /// <summary>
    /// IsReference=true makes the data-contract serializer write each instance once per graph and
    /// refer back to it on later occurrences.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductEducationCredits")]
    public class ProductEducationCredits : BusinessEntity
	{
        #region Factory Method
 
        /// <summary>
        /// Create a new ProductEducationCredits object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Credits">Initial value of the Credits property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static ProductEducationCredits CreateProductEducationCredits(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal Credits, global::System.String Description, global::System.Int32 DisplayOrder)
        {
            // A null InternalKey argument matches the fresh null field, so the setter skips
            // SetValidValue and the factory returns an entity whose key is null. Credits and
            // DisplayOrder are never null after this call because their arguments are
            // non-nullable.
            ProductEducationCredits productEducationCredits = new ProductEducationCredits();
            productEducationCredits.InternalKey = InternalKey;
            productEducationCredits.NavigationKey = NavigationKey;
            productEducationCredits.Credits = Credits;
            productEducationCredits.Description = Description;
            productEducationCredits.DisplayOrder = DisplayOrder;
            return productEducationCredits;
        }
 
        #endregion
 
        #region Primitive Properties
 
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes a null key throw after ReportPropertyChanging has run,
                    // leaving the field and the Changed notification untouched.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Decimal> Credits
        {
            get { return _Credits; }
            set
            {
                // Decimal equality ignores scale: setting 1.5m over a stored 1.50m counts as
                // equal, so no notification is raised, and the stored value keeps its two decimal
                // places.
                if (_Credits != value)
                {
                    ReportPropertyChanging("Credits");
                    _Credits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Credits");
                }
            }
        }
        private Nullable<global::System.Decimal> _Credits;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public global::System.String Description
        {
            get { return _Description; }
            set
            {
                // Null and the empty string are distinct here, so going from null to "" raises the
                // change notifications.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
 
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get { return _DisplayOrder; }
            set
            {
                // The lifted Int32? comparison treats null to 0 as a change. DisplayOrder is only
                // stored; nothing in this class sorts by it or checks it across records.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;
 
        #endregion
 
    }
}

/*
 * Holds a keyed entity with three nullable integers, a nullable boolean flag and a one-to-many
 * collection of MobileContactActivity entities. Every value is written through a property setter,
 * including values passed to the static factory. Each setter skips unchanged values and otherwise
 * wraps the write in ReportPropertyChanging and ReportPropertyChanged, so change tracking sees
 * each real edit. The collection is never stored in a field: both of its accessors go through the
 * object's relationship manager. Every public property carries DataMember, and XML attributes
 * shape how the collection is written.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference=true makes the DataContract serializer write each instance once and refer back
    /// to it by id, so an object reached twice in a graph is not duplicated.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetContactListingOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetContactListingOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetContactListingOutput CreateMobileGetContactListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // The factory takes plain int and bool arguments, so a factory-built object starts
            // with StartIndex, PageSize, TotalResults and operationResult all non-null (for
            // example StartIndex 0 rather than null); only a later assignment can make them null.
            MobileGetContactListingOutput mobileGetContactListingOutput = new MobileGetContactListingOutput();
            // On a fresh object _InternalKey is already null, so a null argument makes the
            // setter's inequality test false and no validation runs; the key stays null without an
            // exception.
            mobileGetContactListingOutput.InternalKey = InternalKey;
            mobileGetContactListingOutput.NavigationKey = NavigationKey;
            mobileGetContactListingOutput.StartIndex = StartIndex;
            mobileGetContactListingOutput.PageSize = PageSize;
            mobileGetContactListingOutput.TotalResults = TotalResults;
            mobileGetContactListingOutput.operationResult = operationResult;
            return mobileGetContactListingOutput;
        }
        #endregion
        #region Primitive Properties
    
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
                // String != compares contents, so assigning an equal string raises no
                // notifications, and null to null also counts as unchanged.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is written and Changed after it, so
                    // the tracker can capture the old value first; dropping or swapping either
                    // call leaves tracking out of step with the field.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null. That can only happen when a
                    // non-null key is replaced with null, and by then the Changing notification
                    // has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        /// <summary>
        /// These backing fields are nullable even where the factory takes plain int or bool, so a
        /// default-constructed object reports null for each of them until set.
        /// </summary>
        private Nullable<global::System.Int32> _StartIndex;
        private Nullable<global::System.Int32> _PageSize;
        private Nullable<global::System.Int32> _TotalResults;
        private Nullable<global::System.Boolean> _operationResult;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // Nullable comparison treats null and a number as different and two nulls as
                // equal: null to 0 raises both notifications, but 0 to 0 raises none.
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    // The nullable overload of SetValidValue passes the value through unchecked,
                    // so negative values or null are stored as given.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    // The string passed to both Report calls must equal this property's name
                    // exactly so the change is attributed to this member.
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                }
            }
        }
    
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
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
    
        #endregion
        #region Navigation Properties
        /// <summary>
        /// SoapIgnore drops the collection from SOAP-encoded XML, while XmlArray and XmlArrayItem
        /// make XmlSerializer write it as a ContactList element holding one MobileContactActivity
        /// element per item.
        /// </summary>
        [SoapIgnore]
        [XmlArray("ContactList")]
        [XmlArrayItem(ElementName = "MobileContactActivity", Type=typeof(MobileContactActivity))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity")]
        public EntityCollection<MobileContactActivity> ContactList
        {
            get
            {
                // Each get asks the relationship manager for the related end named by this
                // relationship and target role, so these two strings must match the ones in the
                // setter and in the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileContactActivity>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity");
            }
            set
            {
                // A null assignment is silently ignored, so the collection cannot be removed by
                // setting it to null; a non-null collection is attached as this end through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileContactActivity>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileContactActivity", value);
                }
            }
        }

        #endregion
    }
}

/*
 * Returns the details of a contact activity as an Entity Framework entity: paging figures, a
 * success flag and two related collections of MobileContactActivityDetail items. Scalar values
 * live in private fields behind setters that store and report a value only when it changes. The
 * two collections are not stored in this class: each get fetches them from the entity's
 * RelationshipManager by relationship and role name. ContactDetail and Followup hold the same item
 * type through two different relationships, so they are separate lists. The factory fills only the
 * scalar values and does not touch either collection.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetContactItemDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetContactItemDetailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetContactItemDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetContactItemDetailOutput CreateMobileGetContactItemDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // The new instance has null in every field, and neither related collection has been
            // requested from the RelationshipManager yet.
            MobileGetContactItemDetailOutput mobileGetContactItemDetailOutput = new MobileGetContactItemDetailOutput();
            mobileGetContactItemDetailOutput.InternalKey = InternalKey;
            mobileGetContactItemDetailOutput.NavigationKey = NavigationKey;
            // The paging values arrive as plain Int32 and are stored as nullable values; for
            // example, StartIndex 0, PageSize 20 and TotalResults 45 are all stored, and 0 still
            // counts as a change from the null default.
            mobileGetContactItemDetailOutput.StartIndex = StartIndex;
            mobileGetContactItemDetailOutput.PageSize = PageSize;
            mobileGetContactItemDetailOutput.TotalResults = TotalResults;
            // Because the flag is passed as a Boolean, every factory-built instance has a definite
            // true or false result.
            mobileGetContactItemDetailOutput.operationResult = operationResult;
            return mobileGetContactItemDetailOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The key cannot be null: SetValidValue(value, false) throws a
                    // ConstraintException instead.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // NavigationKey accepts null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // Nullable comparison: null against 0 counts as a change, so the factory's first
                // assignment of 0 is reported.
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    // The Nullable overload of SetValidValue accepts null, so StartIndex can be
                    // cleared after construction.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }

        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // PageSize is stored as given; this setter does not check that it is positive.
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }

        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                // TotalResults is stored independently of the related collections; nothing in this
                // class keeps it equal to the number of items in ContactDetail or Followup.
                if (_TotalResults != value)
                {
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                }
            }
        }

        private Nullable<global::System.Int32> _TotalResults;
    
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
                    ReportPropertyChanging("operationResult");
                    // The flag can be reset to null after construction, which then reads as no
                    // result.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileContactActivityDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail")]
        [XmlArrayAttribute("ContactDetail")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail> ContactDetail
        {
            // Each read asks the RelationshipManager for the collection by relationship name and
            // target role, so the items live with the relationship rather than in a field, and
            // additions are tracked as relationship changes.
            get
            {
                // The relationship name and role in this call must name a relationship and role in
                // the model metadata; they match the navigation attribute on this property.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail");
            }
            // Lets a collection built elsewhere, such as during deserialization, be supplied: it
            // is wired into the relationship through InitializeRelatedCollection instead of being
            // stored in a field.
            set
            {
                // A null value is ignored, so assigning null leaves the existing relationship
                // collection in place.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileContactActivityDetail", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileContactActivityDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail))]
        [SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail")]
        [XmlArrayAttribute("Followup")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail> Followup
        {
            get
            {
                // Followup uses its own relationship name, so an item added here does not appear
                // in ContactDetail, even though both lists hold MobileContactActivityDetail items.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail");
            }
            set
            {
                // This follows the same rule as the ContactDetail setter: null is ignored, and any
                // other collection is handed to InitializeRelatedCollection.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileContactActivityDetail>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileContactActivityDetail", value);
                }
            }
        }

        #endregion

    }
}

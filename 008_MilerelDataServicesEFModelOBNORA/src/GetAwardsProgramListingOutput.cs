/*
 * Returns an awards program listing as an entity: a required InternalKey, an optional
 * NavigationKey, a nullable operationResult flag and a collection of AwardsProgramListingItem
 * entities reached through a named relationship. Scalar setters follow the guarded sequence of
 * Changing hook, base report, SetValidValue, completion report and Changed hook. The listing items
 * are not kept in a field but are obtained from the entity's RelationshipManager on each access.
 * The factory sets only the scalar values, so items are added through ListingItems afterwards.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetAwardsProgramListingOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetAwardsProgramListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetAwardsProgramListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetAwardsProgramListingOutput CreateGetAwardsProgramListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // operationResult is widened from bool, so an output built here always carries true or
            // false. Null string arguments match the new object's null fields and are skipped by
            // the setters.
            GetAwardsProgramListingOutput getAwardsProgramListingOutput = new GetAwardsProgramListingOutput();
            getAwardsProgramListingOutput.InternalKey = InternalKey;
            getAwardsProgramListingOutput.NavigationKey = NavigationKey;
            getAwardsProgramListingOutput.operationResult = operationResult;
            return getAwardsProgramListingOutput;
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A non-null key replaced by null makes SetValidValue throw a
                    // ConstraintException before the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The navigation key may be cleared, since isNullable is true.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison treats two nulls as equal and null against false as a
                // change.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The flagless nullable Boolean overload stores null as readily as true or
                    // false.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem")]
        [XmlArrayAttribute("ListingItems"), XmlArrayItem(ElementName="AwardsProgramListingItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItem> ListingItems
        {
            // For XML serialization, the attributes above write the items as a ListingItems array
            // of AwardsProgramListingItem elements. SoapIgnore leaves them out of SOAP-encoded
            // output, and DataMember includes them in DataContract output.
            get
            {
                // There is no backing field. Each read asks the RelationshipManager for the
                // collection identified by the relationship name and the AwardsProgramListingItem
                // role, so both strings must match the relationship declared in the model metadata
                // exactly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null one is passed to InitializeRelatedCollection with the same relationship
                // and role names, which attaches that collection object to this entity's
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.AwardsProgramListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetAwardsProgramListingOutputListingItemsToAwardsProgramListingItem", "AwardsProgramListingItem", value);
                }
            }
        }
        #endregion

    }
}

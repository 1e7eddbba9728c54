// Entity class that this model names; it was declared only in the Base model, from which it is taken.


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Client Data class containing the fields and relationships defined in the MobileMembership Entity of the DataModel
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMembership")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileMembership : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMembership object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Membership">Initial value of the Membership property.</param>
        public static MobileMembership CreateMobileMembership(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Membership)
        {
            // Creates a membership and routes all three values through their setters. InternalKey
            // must not be null or the call throws before returning; NavigationKey and Membership
            // may be null.
            MobileMembership mobileMembership = new MobileMembership();
            mobileMembership.InternalKey = InternalKey;
            mobileMembership.NavigationKey = NavigationKey;
            mobileMembership.Membership = Membership;
            // Nothing here attaches the object to a context or relates it to a participation info
            // output.
            return mobileMembership;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings compare as unchanged, so reassigning the current key raises no
                // notices.
                if (_InternalKey != value)
                {
                    // The order is changing notice, then the checked assignment, then the changed
                    // notice. Change tracking relies on this bracket to record the old value.
                    ReportPropertyChanging("InternalKey");
                    // False means null is rejected with a ConstraintException, which enforces the
                    // non-nullable entity key.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Raised only when the value actually changed, and only after the new value is
                    // in place.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key storage. It stays null on an instance created with new until the setter runs.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // This is a nullable string, so null is stored without error.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                // A change from null to any string, or between two different strings, passes this
                // check. An empty string differs from null, so it also counts as a change.
                if (_Membership != value)
                {
                    ReportPropertyChanging("Membership");
                    // True permits null, matching IsNullable=true on the attribute.
                    _Membership = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                }
            }
        }
        /// <summary>
        /// Backing field for Membership; it is null until set.
        /// </summary>
        private global::System.String _Membership;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileGetParticipationInfoOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput MembershipList
        {
            // XmlIgnore and SoapIgnore leave the related output out of XML and SOAP output of a
            // membership. The data contract still includes it, and IsReference=true on the class
            // lets the data contract serializer write a shared object once and refer to it after
            // that.
            get
            {
                // Reads the MobileGetParticipationInfoOutput entity at the other end of the
                // MembershipList relationship. The result is null if none is related or it has not
                // been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileGetParticipationInfoOutput").Value;
            }
            // Assigning through Value links this membership to the given output, or unlinks it
            // when null, and updates the relationship on both ends.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileGetParticipationInfoOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput> MembershipListReference
        {
            get
            {
                // Exposes the EntityReference for the same relationship, which offers Load and
                // EntityKey that MembershipList does not.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileGetParticipationInfoOutput");
            }
            set
            {
                // Null is ignored, so this setter never clears the relationship. A non-null
                // reference, for example one produced by deserialization, is registered through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileGetParticipationInfoOutput", value);
                }
            }
        }

        #endregion
    }
}

/*
 * Represents a booth entry as an Entity Framework entity with a string key, location and type
 * text, decimal dimensions, a count of free badges and a fee flag. Scalar setters follow one
 * sequence: skip equal values, raise the inherited changing notice, store through
 * StructuralObject.SetValidValue, raise the changed notice. A single navigation property, exposed
 * both as the related UpdateBoothInfoInput object and as its EntityReference, reaches the booth's
 * owning input through the relationship manager, and both forms share one relationship name and
 * role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// IsReference=true matters here because a booth and its related input can point at each other;
    /// keeping references lets the data contract serializer write such a cycle without recursing
    /// forever.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="BoothItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class BoothItem : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new BoothItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="location">Initial value of the Location property.</param>
        /// <param name="boothType">Initial value of the BoothType property.</param>
        /// <param name="boothNumber">Initial value of the BoothNumber property.</param>
        /// <param name="length">Initial value of the Length property.</param>
        /// <param name="width">Initial value of the Width property.</param>
        /// <param name="adjustement">Initial value of the Adjustement property.</param>
        /// <param name="freeBadges">Initial value of the FreeBadges property.</param>
        /// <param name="assessSpaceReductionFee">Initial value of the AssessSpaceReductionFee property.</param>
        public static BoothItem CreateBoothItem(global::System.String internalKey, global::System.String navigationKey, global::System.String location, global::System.String boothType, global::System.String boothNumber, global::System.Decimal length, global::System.Decimal width, global::System.Decimal adjustement, global::System.Int32 freeBadges, global::System.Boolean assessSpaceReductionFee)
        {
            // The factory routes every argument through the setters, so InternalKey is checked for
            // null here and creation fails with a ConstraintException if it is null.
            BoothItem boothItem = new BoothItem();
            boothItem.InternalKey = internalKey;
            boothItem.NavigationKey = navigationKey;
            boothItem.Location = location;
            boothItem.BoothType = boothType;
            boothItem.BoothNumber = boothNumber;
            // The decimal and int arguments convert implicitly to the nullable property types, so
            // a booth made here never starts with a null size, adjustment or badge count.
            boothItem.Length = length;
            boothItem.Width = width;
            boothItem.Adjustement = adjustement;
            boothItem.FreeBadges = freeBadges;
            boothItem.AssessSpaceReductionFee = assessSpaceReductionFee;
            return boothItem;
        }

        #endregion

        #region Entity Properties
        
        /// <summary>
        /// The string key is the entity key, and unlike the other strings its setter refuses null.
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
                // String != compares contents, so re-assigning an equal key text raises no
                // notices.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException when
                    // value is null, so a null key is rejected before the field is written and
                    // after the changing notice has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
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
                    // The navigation key may be null; only InternalKey is stored with the non-null
                    // check.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BoothType
        {
            get
            {
                return _BoothType;
            }
            set
            {
                if (_BoothType != value)
                {
                    ReportPropertyChanging("BoothType");
                    _BoothType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothType");
                }
            }
        }
        private global::System.String _BoothType;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BoothNumber
        {
            get
            {
                return _BoothNumber;
            }
            set
            {
                if (_BoothNumber != value)
                {
                    ReportPropertyChanging("BoothNumber");
                    _BoothNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNumber");
                }
            }
        }
        private global::System.String _BoothNumber;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Length
        {
            get
            {
                return _Length;
            }
            set
            {
                // Decimal equality compares numeric value, not scale, so assigning 2.00 over a
                // stored 2.0 counts as no change and the stored 2.0 is kept.
                if (_Length != value)
                {
                    ReportPropertyChanging("Length");
                    // No range check is made: zero or negative lengths are stored as given.
                    _Length = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Length");
                }
            }
        }
        private Nullable<global::System.Decimal> _Length;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Width
        {
            get
            {
                return _Width;
            }
            set
            {
                if (_Width != value)
                {
                    ReportPropertyChanging("Width");
                    // Width follows the same rule as Length; together they are the two booth
                    // dimensions, and nothing here multiplies them or compares them.
                    _Width = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Width");
                }
            }
        }
        private Nullable<global::System.Decimal> _Width;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Adjustement
        {
            get
            {
                return _Adjustement;
            }
            set
            {
                if (_Adjustement != value)
                {
                    ReportPropertyChanging("Adjustement");
                    // The adjustment is another nullable decimal with no sign or range limit.
                    _Adjustement = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Adjustement");
                }
            }
        }
        private Nullable<global::System.Decimal> _Adjustement;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> FreeBadges
        {
            get
            {
                return _FreeBadges;
            }
            set
            {
                // The lifted comparison treats null and 0 as different, so setting 0 over null
                // raises both notices.
                if (_FreeBadges != value)
                {
                    ReportPropertyChanging("FreeBadges");
                    // No range check is applied, so a negative badge count would be stored as
                    // given.
                    _FreeBadges = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeBadges");
                }
            }
        }
        private Nullable<global::System.Int32> _FreeBadges;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AssessSpaceReductionFee
        {
            get
            {
                return _AssessSpaceReductionFee;
            }
            set
            {
                // As with the other nullable flags, null, false and true are three distinct values
                // to this check.
                if (_AssessSpaceReductionFee != value)
                {
                    ReportPropertyChanging("AssessSpaceReductionFee");
                    _AssessSpaceReductionFee = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssessSpaceReductionFee");
                }
            }
        }
        private Nullable<global::System.Boolean> _AssessSpaceReductionFee;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization,
        /// while DataMember still includes it for the data contract serializer.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput")]
        public UpdateBoothInfoInput BoothInfo
        {
            get
            {
                // The relationship name must carry the model namespace prefix and the role must
                // match the attribute above; reading Value gives null when no related entity is
                // attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput").Value;
            }
            // Assigning through Value links this booth to the given input, and assigning null
            // removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput").Value = value;
            }
        }

        /// <summary>
        /// Browsable(false) hides the reference object from designer property grids; the same
        /// relationship is reached through BoothInfo.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<UpdateBoothInfoInput> BoothInfoReference
        {
            get
            {
                // The explicit cast to IEntityWithRelationships reaches the relationship manager;
                // it throws InvalidCastException if the class does not implement that interface.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput");
            }
            set
            {
                // A null reference is ignored, so setting this property to null never clears the
                // relationship; only a non-null reference is installed through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<UpdateBoothInfoInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "UpdateBoothInfoInput", value);
                }
            }
        }

        #endregion

    
    }
}

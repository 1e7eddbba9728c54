/*
 * Defines the OBNORACourseRelatedProduct entity for an Entity Framework ObjectContext model. It
 * links a product to a related product for a course meeting, with a course code, meeting start and
 * end dates, and a city and state. InternalKey is the sole entity key, and every other scalar
 * accepts null. Each setter compares, calls a partial Changing hook, reports the change, validates
 * and stores, reports completion and calls a partial Changed hook. One navigation property and its
 * EntityReference twin reach the owning GetMeetingDetailOutput through the relationship manager.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OBNORACourseRelatedProduct")]
    public partial class OBNORACourseRelatedProduct : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OBNORACourseRelatedProduct object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RelatedProductId">Initial value of the RelatedProductId property.</param>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        /// <param name="MeetingStartDate">Initial value of the MeetingStartDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        public static OBNORACourseRelatedProduct CreateOBNORACourseRelatedProduct(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.Int64 RelatedProductId, global::System.String CourseCode, global::System.DateTime MeetingStartDate, global::System.DateTime MeetingEndDate, global::System.String City, global::System.String State)
        {
            // The factory sets every property through its setter. The two Int64 IDs and the two
            // DateTime arguments widen into nullable properties, so a factory-built instance
            // always has them set. A null InternalKey on the fresh object matches the null field
            // and skips the setter's validation.
            OBNORACourseRelatedProduct obnoRaCourseRelatedProduct = new OBNORACourseRelatedProduct();
            obnoRaCourseRelatedProduct.InternalKey = InternalKey;
            obnoRaCourseRelatedProduct.NavigationKey = NavigationKey;
            obnoRaCourseRelatedProduct.ProductId = ProductId;
            obnoRaCourseRelatedProduct.RelatedProductId = RelatedProductId;
            obnoRaCourseRelatedProduct.CourseCode = CourseCode;
            // The start and end dates are assigned independently. No check orders them, so an end
            // date earlier than the start is stored as given.
            obnoRaCourseRelatedProduct.MeetingStartDate = MeetingStartDate;
            obnoRaCourseRelatedProduct.MeetingEndDate = MeetingEndDate;
            obnoRaCourseRelatedProduct.City = City;
            obnoRaCourseRelatedProduct.State = State;
            return obnoRaCourseRelatedProduct;
        }

        #endregion

        /// <summary>
        /// InternalKey alone carries EntityKeyProperty=true here. ProductId and RelatedProductId
        /// are not part of the key, so two rows with the same product pair differ only by
        /// InternalKey.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // Passing false rejects null: SetValidValue throws before the field is
                    // written.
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
        /// NavigationKey is a nullable, non-key string. Nothing in this class ties it to the
        /// navigation property below, which is resolved by relationship name.
        /// </summary>
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        /// ProductId is Int64?. Neither it nor RelatedProductId is compared with the other, so a
        /// product may be related to itself.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Int64? ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // This is the lifted comparison: null to 7 is a change, while 7 to 7 or null to
                // null leaves the entity untouched and calls no hooks.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Int64? RelatedProductId
        {
            get
            {
                return _RelatedProductId;
            }
            set
            {
                // This check works like the one in ProductId. RelatedProductId changes on its own,
                // with no update to ProductId.
                if (_RelatedProductId != value)
                {
                    OnRelatedProductIdChanging(value);
                    ReportPropertyChanging("RelatedProductId");
                    _RelatedProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedProductId");
                    OnRelatedProductIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _RelatedProductId;
        partial void OnRelatedProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnRelatedProductIdChanged();

        /// <summary>
        /// CourseCode accepts null or any string. No format or length check is made here.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                if (_CourseCode != value)
                {
                    OnCourseCodeChanging(value);
                    ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                    OnCourseCodeChanged();
                }
            }
        }
        private global::System.String _CourseCode;
        partial void OnCourseCodeChanging(global::System.String value);
        partial void OnCourseCodeChanged();

        /// <summary>
        /// MeetingStartDate is DateTime? with IsNullable=true, so it can be cleared after
        /// construction by assigning null.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.DateTime? MeetingStartDate
        {
            get
            {
                return _MeetingStartDate;
            }
            set
            {
                // DateTime comparison uses ticks only. Two values equal in ticks but differing in
                // Kind are treated as the same, and the old Kind is kept.
                if (_MeetingStartDate != value)
                {
                    OnMeetingStartDateChanging(value);
                    ReportPropertyChanging("MeetingStartDate");
                    _MeetingStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingStartDate");
                    OnMeetingStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingStartDate;
        partial void OnMeetingStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingStartDateChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.DateTime? MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
                // This check works like the one for the start date. Changing MeetingEndDate does
                // not touch or validate MeetingStartDate.
                if (_MeetingEndDate != value)
                {
                    OnMeetingEndDateChanging(value);
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                    OnMeetingEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;
        partial void OnMeetingEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingEndDateChanged();

        /// <summary>
        /// City and State are independent nullable strings. The setter stores them exactly as
        /// given.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();

        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                // The value is compared by content, so reassigning the same State text raises no
                // change reports.
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnStateChanging(global::System.String value);
        partial void OnStateChanged();

        #region Navigation Properties
    
        /// <summary>
        /// CourseRelatedProduct returns the GetMeetingDetailOutput at the far end of the
        /// GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct relationship. It
        /// is excluded from XML and SOAP serialization but included in data-contract serialization.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "GetMeetingDetailOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput CourseRelatedProduct
        {
            get
            {
                // No field backs this property. The relationship manager supplies the reference,
                // and Value is null when nothing is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "GetMeetingDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "GetMeetingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// This exposes the EntityReference so callers can load or inspect the link itself. It is
        /// hidden from designers by Browsable(false).
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput> CourseRelatedProductReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "GetMeetingDetailOutput");
            }
            set
            {
                // Null is ignored, so the current reference is kept. Only a non-null reference is
                // passed to InitializeRelatedReference for this relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "GetMeetingDetailOutput", value);
                }
            }
        }

        #endregion
    }
}

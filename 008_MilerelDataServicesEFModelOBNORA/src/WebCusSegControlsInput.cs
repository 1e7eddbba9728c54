/*
 * Holds a request as an entity type: a string key, a navigation key, organisation and customer
 * identifiers, a nullable integer, and a single string of rule codes. The factory assigns every
 * argument through its property setter, so all the values go through the same guard, notifications
 * and null handling as later assignments. Each setter skips an unchanged value, reports the
 * pending change, stores the result of StructuralObject.SetValidValue, and reports the completed
 * change. Only InternalKey passes false for the null flag and so rejects null. SubCustomerId is
 * the only non-string property: the factory takes an int, while the property itself can hold null.
 */
using System;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Paging;
using Milerel.DataServices.Common.Sorting;
using Milerel.DataServices.Common.Filtering;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Validation;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCusSegControlsInput")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebCusSegControlsInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCusSegControlsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SegmentRuleCodes">Initial value of the SegmentRuleCodes property.</param>
        public static WebCusSegControlsInput CreateWebCusSegControlsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String SegmentRuleCodes)
        {
            // Every backing field starts null, including SubCustomerId, so each non-null argument
            // below fires one changing/changed pair.
            WebCusSegControlsInput webCusSegControlsInput = new WebCusSegControlsInput();
            // A null InternalKey goes through without error here, because the setter sees it equal
            // to the fresh null field and never calls SetValidValue.
            webCusSegControlsInput.InternalKey = InternalKey;
            webCusSegControlsInput.NavigationKey = NavigationKey;
            webCusSegControlsInput.OrgId = OrgId;
            webCusSegControlsInput.OrgUnitId = OrgUnitId;
            webCusSegControlsInput.MasterCustomerId = MasterCustomerId;
            // The Int32 argument converts implicitly to int?, so an object built through this
            // factory never has a null SubCustomerId; even 0 counts as a change from null and is
            // stored.
            webCusSegControlsInput.SubCustomerId = SubCustomerId;
            // SegmentRuleCodes is stored as one string; this class neither splits it nor checks
            // its contents.
            webCusSegControlsInput.SegmentRuleCodes = SegmentRuleCodes;
            // The returned instance carries all seven values; callers that need a null
            // SubCustomerId must set it after this call.
            return webCusSegControlsInput;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison means that reassigning an equal key string is a no-op, with
                // no notifications.
                if (_InternalKey != value)
                {
                    // The changing notice comes first, while the old key is still stored, so
                    // listeners can see what is being replaced.
                    this.ReportPropertyChanging("InternalKey");
                    // SetValidValue(value, false) throws a ConstraintException on null, so
                    // clearing a key that is already set fails here and the old value stays.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // NavigationKey passes true, so it may be cleared to null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    this.ReportPropertyChanging("OrgId");
                    // OrgId and OrgUnitId are separate strings; nothing in this class checks that
                    // the unit belongs to the organisation.
                    _OrgId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgId");
                }
            }
        }
        private global::System.String _OrgId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    this.ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitId");
                }
            }
        }
        private global::System.String _OrgUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is text while SubCustomerId is an integer, so the two are
                    // compared and stored under different rules.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted != compares int? values: null over null is unchanged, 0 over null is
                // a change, and 5 over 5 is unchanged.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // The nullable overload returns the value as given, so assigning null clears
                    // SubCustomerId without an exception.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SegmentRuleCodes
        {
            get
            {
                return _SegmentRuleCodes;
            }
            set
            {
                if (_SegmentRuleCodes != value)
                {
                    this.ReportPropertyChanging("SegmentRuleCodes");
                    // Passing true allows null; any text, empty or not, is stored as given.
                    _SegmentRuleCodes = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SegmentRuleCodes");
                }
            }
        }
        /// <summary>
        /// Holds the whole code list as a single string, with no parsing here.
        /// </summary>
        private global::System.String _SegmentRuleCodes;

        #endregion
    }
}

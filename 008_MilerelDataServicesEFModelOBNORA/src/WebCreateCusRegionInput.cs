/*
 * Holds the fields of a create request as an entity type with six string properties, one of them
 * (InternalKey) marked as the entity key. The static factory builds an instance by assigning each
 * argument through its property setter rather than its backing field, so the arguments go through
 * the same checks and notifications as any later assignment. Each setter follows one order:
 * compare with the stored value, report the pending change, store the value returned by
 * StructuralObject.SetValidValue, then report the completed change. Only InternalKey passes false
 * to SetValidValue, so it is the only property whose setter rejects null.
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
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCreateCusRegionInput")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebCreateCusRegionInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCreateCusRegionInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerId">Initial value of the CustomerId property.</param>
        /// <param name="RegionCode">Initial value of the RegionCode property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        public static WebCreateCusRegionInput CreateWebCreateCusRegionInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String RegionCode, global::System.String StartDate, global::System.String AddedBy)
        {
            // The new instance starts with every backing field null, so each assignment below
            // fires the changing/changed pair only when its argument is non-null.
            WebCreateCusRegionInput webCreateCusRegionInput = new WebCreateCusRegionInput();
            // A null InternalKey is not rejected here: the setter's guard sees null equal to the
            // still-null field, skips SetValidValue, and the key stays null.
            webCreateCusRegionInput.InternalKey = InternalKey;
            webCreateCusRegionInput.NavigationKey = NavigationKey;
            webCreateCusRegionInput.CustomerId = CustomerId;
            webCreateCusRegionInput.RegionCode = RegionCode;
            // StartDate is kept as text, with no parsing or format check anywhere in this class;
            // whatever string is passed is stored as given.
            webCreateCusRegionInput.StartDate = StartDate;
            webCreateCusRegionInput.AddedBy = AddedBy;
            // The returned object is not attached to any context by this method; it only has its
            // six properties set.
            return webCreateCusRegionInput;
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
                // Returns the stored reference with no defaulting, so this is null until a
                // non-null key has been assigned.
                return _InternalKey;
            }
            set
            {
                // String != compares content, so assigning "A" over an existing "A" held in
                // another string instance raises no notifications and leaves the field alone.
                if (_InternalKey != value)
                {
                    // The pending-change notice goes out while the field still holds the old key,
                    // so listeners can read the value before it is replaced.
                    this.ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null,
                    // so clearing a set key fails here after the changing notice has already gone
                    // out and before the field is touched.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The completed-change notice follows the store, so listeners reading
                    // InternalKey now see the new value.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key property; EntityKeyProperty=true on the property above is what
        /// marks it as the key.
        /// </summary>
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
                    // Passing true lets null through, so NavigationKey can be cleared, unlike
                    // InternalKey.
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
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                if (_CustomerId != value)
                {
                    this.ReportPropertyChanging("CustomerId");
                    // CustomerId is a plain nullable string; nothing here checks it against any
                    // other record.
                    _CustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerId");
                }
            }
        }
        private global::System.String _CustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RegionCode
        {
            get
            {
                return _RegionCode;
            }
            set
            {
                if (_RegionCode != value)
                {
                    this.ReportPropertyChanging("RegionCode");
                    // RegionCode accepts null and any text, with no check on its length or
                    // content.
                    _RegionCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RegionCode");
                }
            }
        }
        private global::System.String _RegionCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    this.ReportPropertyChanging("StartDate");
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    this.ReportPropertyChanging("AddedBy");
                    // AddedBy is stored as given; nothing in this class fills it in automatically.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;

        #endregion
    }
}

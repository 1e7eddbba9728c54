/*
 * Defines an entity type for a parameter record keyed by a 64-bit ParameterId, with no links to
 * other entities. Its other columns are an optional EntityGUID string, AddedBy, ChangedBy, AddedOn
 * and ChangedOn, a nullable ConcurrencyId, name, value and description strings, and a nullable
 * SystemFlag. Each setter writes only when the new value differs from the stored one, and wraps
 * the write in ReportPropertyChanging and ReportPropertyChanged so that only real edits are
 * reported. The factory fills all eleven properties, converting its non-nullable date, number and
 * flag arguments into the nullable properties.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Application;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// The entity key is the numeric ParameterId. EntityGUID is an ordinary nullable column and
    /// takes no part in the key.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="WebControlParameter")]
    public class WebControlParameter :  BusinessEntity
    {

        #region Factory Method
    
        /// <summary>
        /// Create a new WebControlParameter object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ParameterId">Initial value of the ParameterId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="ParameterDescription">Initial value of the ParameterDescription property.</param>
        /// <param name="ParameterName">Initial value of the ParameterName property.</param>
        /// <param name="ParameterValue">Initial value of the ParameterValue property.</param>
        /// <param name="SystemFlag">Initial value of the SystemFlag property.</param>
        public static WebControlParameter CreateWebControlParameter(global::System.String EntityGUID, global::System.Int64 ParameterId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String ParameterDescription, global::System.String ParameterName, global::System.String ParameterValue, global::System.Boolean SystemFlag)
        {
            // Every non-string argument is a non-nullable struct. So AddedOn, ChangedOn,
            // ConcurrencyId and SystemFlag always leave the factory with a value, and this method
            // cannot create a record with them unset.
            WebControlParameter webControlParameter = new WebControlParameter();
            webControlParameter.EntityGUID = EntityGUID;
            // A new object already holds 0 in ParameterId, so passing 0 skips the setter body and
            // raises no notifications. Passing 42 stores 42 and raises both.
            webControlParameter.ParameterId = ParameterId;
            webControlParameter.AddedBy = AddedBy;
            webControlParameter.ChangedBy = ChangedBy;
            webControlParameter.AddedOn = AddedOn;
            webControlParameter.ChangedOn = ChangedOn;
            // Nothing in this class increments or compares ConcurrencyId; it is stored exactly as
            // given.
            webControlParameter.ConcurrencyId = ConcurrencyId;
            webControlParameter.ParameterDescription = ParameterDescription;
            webControlParameter.ParameterName = ParameterName;
            webControlParameter.ParameterValue = ParameterValue;
            webControlParameter.SystemFlag = SystemFlag;
            return webControlParameter;
        }

        #endregion

        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // EntityGUID is compared and stored like any other string; the setter does not
                // check its format.
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
        /// <summary>
        /// As a non-nullable Int64 the key cannot hold null, so the single-argument SetValidValue
        /// just passes the number through.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
        public global::System.Int64 ParameterId
        {
            get
            {
                return _ParameterId;
            }
            set
            {
                // Int64 values are compared by value, so assigning the same id again does nothing
                // and raises no notifications.
                if (_ParameterId != value)
                {
                    ReportPropertyChanging("ParameterId");
                    _ParameterId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParameterId");
                }
            }
        }
        private global::System.Int64 _ParameterId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // For a nullable DateTime, the lifted != is true when exactly one side is null or
                // when both hold different dates. So setting a date where there was null, or null
                // where there was a date, both count as changes.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String ParameterDescription
        {
            get
            {
                return _ParameterDescription;
            }
            set
            {
                if (_ParameterDescription != value)
                {
                    ReportPropertyChanging("ParameterDescription");
                    // All six string properties in this class pass true to SetValidValue, so each
                    // accepts null. Only ParameterId can never be null.
                    _ParameterDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParameterDescription");
                }
            }
        }
        private global::System.String _ParameterDescription;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String ParameterName
        {
            get
            {
                return _ParameterName;
            }
            set
            {
                if (_ParameterName != value)
                {
                    ReportPropertyChanging("ParameterName");
                    _ParameterName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParameterName");
                }
            }
        }
        private global::System.String _ParameterName;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String ParameterValue
        {
            get
            {
                return _ParameterValue;
            }
            set
            {
                if (_ParameterValue != value)
                {
                    ReportPropertyChanging("ParameterValue");
                    // ParameterValue is kept as a string whatever it holds; any conversion to
                    // another type is left to the code that reads it.
                    _ParameterValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParameterValue");
                }
            }
        }
        private global::System.String _ParameterValue;
        /// <summary>
        /// The model declares SystemFlag nullable even though the factory requires a bool, so a
        /// record set up by other means can still hold null here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public Nullable<global::System.Boolean> SystemFlag
        {
            get
            {
                return _SystemFlag;
            }
            set
            {
                // Going from null to false is a change and raises both notifications, while
                // setting false over false does nothing.
                if (_SystemFlag != value)
                {
                    ReportPropertyChanging("SystemFlag");
                    _SystemFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SystemFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _SystemFlag;

        #endregion

    }
}

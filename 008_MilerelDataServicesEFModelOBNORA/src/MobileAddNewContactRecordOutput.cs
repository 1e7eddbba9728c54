/*
 * Holds four values as the entity type MobileAddNewContactRecordOutput, keyed by the required
 * InternalKey string with three optional columns beside it. Each setter reports a change only when
 * the new value differs, wrapping the field write in ReportPropertyChanging and
 * ReportPropertyChanged, and CreateMobileAddNewContactRecordOutput fills all four through those
 * setters.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "MobileAddNewContactRecordOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference = true)]
    public class MobileAddNewContactRecordOutput : BusinessEntity
    {
        #region Primitive Properties

        /// <summary>
        /// Sole key column; it starts null, and SetValidValue with false throws a
        /// ConstraintException when a held key is replaced by null.
        /// </summary>
        private global::System.String _InternalKey;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _NavigationKey;

        /// <summary>
        /// EntityKeyProperty is left out, so the attribute default of false applies and InternalKey
        /// stays the only key.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(IsNullable = true)]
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

        /// <summary>
        /// Nullable Int64; the factory takes a plain Int64, so a factory-built instance always
        /// holds a value here, even 0.
        /// </summary>
        private Nullable<global::System.Int64> _NewActivityId;

        [DataMember()]
        [EdmScalarPropertyAttribute(IsNullable = true)]
        public Nullable<global::System.Int64> NewActivityId
        {
            get
            {
                return _NewActivityId;
            }

            set
            {
                if (_NewActivityId != value)
                {
                    ReportPropertyChanging("NewActivityId");
                    _NewActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NewActivityId");
                }
            }
        }

        private Nullable<global::System.Boolean> _operationResult;

        [DataMember()]
        [EdmScalarPropertyAttribute(IsNullable = true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }

            set
            {
                // Lifted inequality treats null and false as different, so going from null to
                // false is reported as a change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new MobileAddNewContactRecordOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        public static MobileAddNewContactRecordOutput CreateMobileAddNewContactRecordOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 NewActivityId, global::System.Boolean operationResult)
        {
            // Assigns through the setters so each value is checked and reported like a later edit;
            // with Boolean and Int64 parameters, NewActivityId and operationResult are never null
            // after this call.
            MobileAddNewContactRecordOutput MobileAddNewContactRecordOutput = new MobileAddNewContactRecordOutput();
            MobileAddNewContactRecordOutput.InternalKey = InternalKey;
            MobileAddNewContactRecordOutput.NavigationKey = NavigationKey;
            MobileAddNewContactRecordOutput.NewActivityId = NewActivityId;
            MobileAddNewContactRecordOutput.operationResult = operationResult;
            return MobileAddNewContactRecordOutput;
        }

		#endregion

	}

	#endregion
}
